<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Wheight = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Period = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MaxM = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Diameter = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MaxF = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MaxD = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Depth = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Mass = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumH = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumT = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Length = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dLratio = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft JhengHei UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(67, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "作用於大圓柱波力(繞射理論)    陳志明" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2022/06/03  2026/01/03"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(67, 60)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "波浪條件"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 113)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 15)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "入射波高(m)="
        '
        'Wheight
        '
        Me.Wheight.BackColor = System.Drawing.SystemColors.Info
        Me.Wheight.Location = New System.Drawing.Point(93, 111)
        Me.Wheight.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Wheight.Name = "Wheight"
        Me.Wheight.Size = New System.Drawing.Size(36, 23)
        Me.Wheight.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 148)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "入射週期(秒)="
        '
        'Period
        '
        Me.Period.BackColor = System.Drawing.SystemColors.Info
        Me.Period.Location = New System.Drawing.Point(93, 143)
        Me.Period.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Period.Name = "Period"
        Me.Period.Size = New System.Drawing.Size(36, 23)
        Me.Period.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(143, 114)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "最大質量力(kN)="
        '
        'MaxM
        '
        Me.MaxM.BackColor = System.Drawing.SystemColors.Window
        Me.MaxM.Location = New System.Drawing.Point(237, 112)
        Me.MaxM.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaxM.Name = "MaxM"
        Me.MaxM.Size = New System.Drawing.Size(59, 23)
        Me.MaxM.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 179)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 15)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "圓柱直徑(m)D="
        '
        'Diameter
        '
        Me.Diameter.BackColor = System.Drawing.SystemColors.Info
        Me.Diameter.Location = New System.Drawing.Point(93, 177)
        Me.Diameter.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Diameter.Name = "Diameter"
        Me.Diameter.Size = New System.Drawing.Size(36, 23)
        Me.Diameter.TabIndex = 18
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button1.Location = New System.Drawing.Point(315, 82)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 22)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "確    定"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.Location = New System.Drawing.Point(315, 124)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(71, 22)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "重新輸入"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'MaxF
        '
        Me.MaxF.Location = New System.Drawing.Point(237, 82)
        Me.MaxF.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaxF.Name = "MaxF"
        Me.MaxF.Size = New System.Drawing.Size(59, 23)
        Me.MaxF.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(201, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "計算結果"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(143, 82)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "最大全波力KN)="
        '
        'MaxD
        '
        Me.MaxD.Location = New System.Drawing.Point(237, 146)
        Me.MaxD.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaxD.Name = "MaxD"
        Me.MaxD.Size = New System.Drawing.Size(59, 23)
        Me.MaxD.TabIndex = 39
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(155, 148)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 15)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "最大抗力(kN)="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 84)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 15)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "海域水深(m)="
        '
        'Depth
        '
        Me.Depth.BackColor = System.Drawing.SystemColors.Info
        Me.Depth.Location = New System.Drawing.Point(92, 85)
        Me.Depth.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Depth.Name = "Depth"
        Me.Depth.Size = New System.Drawing.Size(38, 23)
        Me.Depth.TabIndex = 55
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 211)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 15)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "質量力係數Cm="
        '
        'Mass
        '
        Me.Mass.BackColor = System.Drawing.SystemColors.Info
        Me.Mass.Location = New System.Drawing.Point(96, 211)
        Me.Mass.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Mass.Name = "Mass"
        Me.Mass.Size = New System.Drawing.Size(36, 23)
        Me.Mass.TabIndex = 59
        Me.Mass.Text = "2.0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 242)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 15)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = "水深分割數="
        '
        'NumH
        '
        Me.NumH.BackColor = System.Drawing.SystemColors.Info
        Me.NumH.Location = New System.Drawing.Point(95, 240)
        Me.NumH.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.NumH.Name = "NumH"
        Me.NumH.Size = New System.Drawing.Size(38, 23)
        Me.NumH.TabIndex = 61
        Me.NumH.Text = "50"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 269)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 15)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "時間分割數="
        '
        'NumT
        '
        Me.NumT.BackColor = System.Drawing.SystemColors.Info
        Me.NumT.Location = New System.Drawing.Point(97, 269)
        Me.NumT.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.NumT.Name = "NumT"
        Me.NumT.Size = New System.Drawing.Size(36, 23)
        Me.NumT.TabIndex = 63
        Me.NumT.Text = "50"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(177, 182)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 15)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "波長(m)L="
        '
        'Length
        '
        Me.Length.Location = New System.Drawing.Point(237, 177)
        Me.Length.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Length.Name = "Length"
        Me.Length.Size = New System.Drawing.Size(59, 23)
        Me.Length.TabIndex = 65
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(149, 214)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 15)
        Me.Label24.TabIndex = 76
        Me.Label24.Text = "直徑波長比D/L="
        '
        'dLratio
        '
        Me.dLratio.Location = New System.Drawing.Point(237, 209)
        Me.dLratio.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dLratio.Name = "dLratio"
        Me.dLratio.Size = New System.Drawing.Size(59, 23)
        Me.dLratio.TabIndex = 77
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(149, 244)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(207, 15)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "註 : 最大質量力係依Morison公式計算"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 316)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dLratio)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Length)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NumT)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.NumH)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Mass)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Depth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MaxD)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MaxF)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Diameter)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.MaxM)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Period)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Wheight)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Wheight As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Period As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents MaxM As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Diameter As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents MaxF As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents MaxD As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Depth As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Mass As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents NumH As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents NumT As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Length As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents dLratio As TextBox
    Friend WithEvents Label9 As Label
End Class
