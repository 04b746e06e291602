Public Class Form1
    ''' <summary>
    ''' Double.Parse throws on empty or non-numeric text, which shows a message and computes nothing,
    ''' and reads the decimal separator from the current culture, so after Button2 clears the fields
    ''' every blank box must be filled again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            '定義物件參數
            Dim waterDepth As Double = Double.Parse(Depth.Text)  '設定水深
            Dim T As Double = Double.Parse(Period.Text)     '設定週期
            Dim H As Double = Double.Parse(Wheight.Text)    '設定入射波高
            Dim DD As Double = Double.Parse(Diameter.Text)  '設定直徑
            Dim cm As Double = Double.Parse(Mass.Text)      '設定質量力係數  
            Dim H1 As Double = Double.Parse(NumH.Text)      '設定水深分割數
            Dim nt As Double = Double.Parse(NumT.Text)      '設定時間分割數
            '設定水力計算物件
            Dim Awave As New Wave
            ' Newton must run first, because kd, k and L are read from it and kd and k are then passed
            ' to Force.
            Awave.Newton(waterDepth, T)    '呼叫波浪物件牛頓法化解分散方程式
            Dim kd As Double = Awave.kd     '讀取深度與波數乘積
            Dim k As Double = Awave.k       '讀取波數
            Length.Text = Awave.L.ToString("f2")    '反映波浪物件之波長的計算結果，呼叫波浪物件牛頓法之子程序將其反映至結果方格
            dLratio.Text = (DD / Awave.L).ToString("f2")    '計算及反映直徑波長比
            ' Fmax, FImax and FDmax are only read after Force has run.
            Awave.Force(H, T, DD, kd, k, H1, nt, cm)        '呼叫波浪物件波力之副程序計算波力
            MaxF.Text = Awave.Fmax.ToString("f2")       '反映波浪物件之最大波力的計算結果，呼叫波浪物件波力之副程序將其反映至結果方格
            MaxM.Text = Awave.FImax.ToString("f2")      '反映波浪物件之最大質量力的Morrison公式解的計算結果，呼叫波浪物件波力之副程序將其反映至結果方格
            MaxD.Text = Awave.FDmax.ToString("f2")      '反映波浪物件之最大抗力的計算結果，呼叫波浪物件波力之副程序將其反映至結果方格
        Catch ex As FormatException
            MessageBox.Show("每個方格都須輸入數字")
        End Try
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click '設定常數
        MaxM.Text = ""      '設定最大質量力
        MaxF.Text = ""      '設定最大波力
        MaxD.Text = " "      '設定最大抗力
        Depth.Text = ""     '重新設定水深
        ' These defaults match the Text set in the designer, so change both together.
        Mass.Text = "2.0"   '設定慣性力係數
        NumH.Text = "50"    '設定水深分割數
        NumT.Text = "50"    '設定時間分割數
        Period.Text = ""    '重新設定週期
        Wheight.Text = ""   '重新設定入射波高
        Diameter.Text = ""  '重新設定圓柱直徑
        Length.Text = ""    '重新設定波長
        dLratio.Text = " "  ' 重新設定直徑波長比

    End Sub

    Private Sub Depth_TextChanged_1(sender As Object, e As EventArgs) Handles Depth.TextChanged

    End Sub

    Private Sub Wheight_TextChanged(sender As Object, e As EventArgs) Handles Wheight.TextChanged

    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MaxF_TextChanged(sender As Object, e As EventArgs) Handles MaxF.TextChanged

    End Sub
End Class
