Imports System.Diagnostics
Imports System.IO

Public Class JobTests
    ''' <summary>
    ''' Controls(name) matches a control's Name only among the form's direct children, so a box
    ''' placed inside a container would not be found here.
    ''' </summary>
    Private Shared Function Box(f As Form1, name As String) As String
        Return f.Controls(name).Text
    End Function

    ''' <summary>
    ''' PerformClick raises Click only when the button can be selected, so the form must be shown
    ''' first. The caller owns the returned form and disposes it with Using.
    ''' </summary>
    Private Shared Function Computed() As Form1
        Dim f As New Form1
        f.Show()
        f.Controls("Depth").Text = "10"
        f.Controls("Period").Text = "8"
        f.Controls("Wheight").Text = "2"
        f.Controls("Diameter").Text = "10"
        CType(f.Controls("Button1"), Button).PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub StartOpensTheMainWindow()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MacCamy.exe")
        ' The path is wrapped in quotes so that a folder name with spaces reaches mono as a single
        ' argument.
        Using p As Process = Process.Start("mono", """" & exe & """")
            Try
                ' WaitForExit returns False when the process is still running after 4 seconds, so
                ' the test passes only if the app stays up that long.
                Assert.False(p.WaitForExit(4000), "MacCamy.exe ended at once")
            Finally
                ' The process is killed only if it is still running, so the window does not
                ' outlive the test.
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ComputeShowsLengthRatioAndForces()
        Using f As Form1 = Computed()
            ' The Length of 70.85 matches Newton's L of 70.8537 for depth 10 and period 8. The
            ' dLratio is 10 / 70.85 ≈ 0.141, which shows as 0.14.
            Assert.Equal("70.85", Box(f, "Length"))
            Assert.Equal("0.14", Box(f, "dLratio"))
            Assert.Equal("1146.37", Box(f, "MaxF"))
            Assert.Equal("1123.88", Box(f, "MaxM"))
            Assert.Equal("548.24", Box(f, "MaxD"))
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsTheBoxesAndRestoresTheDefaults()
        Using f As Form1 = Computed()
            CType(f.Controls("Button2"), Button).PerformClick()
            For Each name As String In {"MaxM", "MaxF", "Depth", "Period", "Wheight", "Diameter", "Length"}
                Assert.Equal("", Box(f, name))
            Next
            ' After reset these two boxes hold a single space, not an empty string, and the check
            ' needs that exact text.
            Assert.Equal(" ", Box(f, "MaxD"))
            Assert.Equal(" ", Box(f, "dLratio"))
            Assert.Equal("2.0", Box(f, "Mass"))
            Assert.Equal("50", Box(f, "NumH"))
            Assert.Equal("50", Box(f, "NumT"))
            ' Computing with the boxes blank shows a message, which the timer closes, and no result.
            Dim shown As Boolean = False
            Using t As New Timer With {.Interval = 500}
                AddHandler t.Tick, Sub()
                                       For Each o As Form In Application.OpenForms
                                           ' Closing a form removes it from OpenForms, so the loop
                                           ' must exit before it moves to the next item. Any open
                                           ' form other than f is taken to be the message.
                                           If o IsNot f Then shown = True : o.Close() : Exit For
                                       Next
                                   End Sub
                t.Start()
                CType(f.Controls("Button1"), Button).PerformClick()
            End Using
            Assert.True(shown)
            ' MaxF staying empty shows that no result was written once the message closed.
            Assert.Equal("", Box(f, "MaxF"))
        End Using
    End Sub
End Class
