' Animates standing waves on the form. The start handler reads a harmonic number n. For each time
' step it repaints the form, redraws the axes, and draws three polylines across the 600-pixel span
' from x=50 to x=650, centred on y=150: an incident wave (red), a reflected wave travelling the
' opposite way with a π phase shift (blue), and their sum (black). A single Graphics object from
' CreateGraphics is held for the whole loop and disposed afterwards. The stop button closes the
' form.
Option Strict On
Imports System.Drawing.Color
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Shared Sub Main()
        ' Closing this form ends the message loop that Run starts.
        Application.Run(New Form1())

    End Sub

    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartButton.Click

        Dim g As Graphics = CreateGraphics()
        g.Clear(White)
        Dim i As Integer, period As Double
        Dim amplitude As Integer, k As Double, n As Integer

        amplitude = 40
        period = 50
        ' Val reads the leading number of the text, so empty or non-numeric input gives n=0. The
        ' Double division then makes wavelength Infinity and k zero.
        n = CInt(Val(NumericValueBox.Text))  'ニュウリョクした値の取得

        ' The 600-pixel span acts as the string length L. For example, n=3 gives a wavelength of
        ' 400 pixels, so three half-wavelengths fit the span.
        Dim wavelength As Double = 2 * 600 / n  '波長（２L／ｎ）
        ' With a period of 50, w = 2π/50 ≈ 0.126 rad per time step.
        Dim w As Double = (2 * Math.PI) / period '角周波数（２π／周期)（ Frequency = 1／Period )
        k = (2 * Math.PI) / wavelength                '波数（２π／波長）
        Dim j As Double

        ' The loop runs about 667 frames, and w·j ends near 12.6 rad, which is roughly two full
        ' periods.
        For j = 0 To 100 Step 0.15    '時間を表すための変数( 0～100を 0.15ずつ加算する）
            ' Refresh repaints the form synchronously, which erases the previous frame before the
            ' new lines are drawn.
            Me.Refresh()
            '座標軸を描く
            g.DrawLine(Pens.BlueViolet, 50, 150, 650, 150)  'Ｘ軸
            g.DrawLine(Pens.BlueViolet, 50, 70, 50, 230)    'Ｙ軸（左端・弦の端）
            g.DrawLine(Pens.BlueViolet, 650, 70, 650, 230)  'Ｙ軸（右端）


            Dim xp As Integer = 50                              '波の先端のＸ座標
            Dim uy As Double                                    'y= f(x,t)
            Dim yp As Integer = CInt(150 - amplitude * Math.Sin(w * j)) '波の先端のＹ座標（入射波の状況）
            Dim uy2 As Double                                   'y= f(x,t)
            Dim yp2 As Integer = CInt(150 - amplitude * Math.Sin(w * j + Math.PI)) '波の先端のＹ座標（反射波の状況）

            Dim uy3 As Double                                   'y= f(x,t)
            ' sin(a)+sin(a+π) is zero, so the sum starts at y=150 and the left end stays a node.
            Dim yp3 As Integer = CInt(150 - amplitude * Math.Sin(w * j) - amplitude * Math.Sin(w * j + Math.PI)) '波の先端のＹ座標（定常波の状況）
            Dim i2 As Integer
            ' Each pass draws 121 samples, joining each sample to the one before it.
            For i = 0 To 600 Step 5
                i2 = 50 + i
                uy = amplitude * Math.Sin(w * j - k * i)  '入射波のｙ値
                ' The sum equals −2A·cos(wt)·sin(kx). With k·600=nπ, this also puts a node at
                ' x=650.
                uy2 = amplitude * Math.Sin(w * j + k * i + Math.PI) '反射波のｙ値
                uy3 = uy + uy2                            '定常波のｙ値
                '入射波・反射波
                Dim y As Integer = CInt(150 - uy)     '入射波の描画点
                Dim y2 As Integer = CInt(150 - uy2)   '反射波の描画点
                Dim y3 As Integer = CInt(150 - uy3)   '定常波の描画点
                g.DrawLine(Pens.Red, xp, yp, i2, y)
                g.DrawLine(Pens.Blue, xp, yp2, i2, y2)
                g.DrawLine(Pens.Black, xp, yp3, i2, y3)
                xp = i2
                yp = y              '次の点のためのバックアップ
                yp2 = y2            '次の点のためのバックアップ
                yp3 = y3            '次の点のためのバックアップ

            Next i  '画面の右下に向う波を描く


            xp = 650                                                                   '波の先端位置
            yp = CInt(150 - amplitude * Math.Sin(w * j - k * 600))                     '入射波の先端の高さ
            yp2 = CInt(150 - amplitude * Math.Sin(w * j + k * 600 + Math.PI))          '反射波の先端の高さ
            yp3 = CInt(150 - amplitude * Math.Sin(w * j - k * 600) - amplitude * Math.Sin(w * j _
                                                   + k * 600 + Math.PI))               '定常波の先端の高さ
            ' Redraws the same samples from right to left, starting at the x=650 end.
            For i = 600 To 0 Step -5
                i2 = 50 + i                               '描画点のＸ座標
                uy = amplitude * Math.Sin(w * j - k * i)  '入射波のｙ値
                uy2 = amplitude * Math.Sin(w * j + k * i + Math.PI) '反射波のｙ値
                uy3 = uy2 + uy                            '定常波のｙ値
                '入射波・反射波
                Dim y As Integer = CInt(150 - uy)     '入射波の描画点
                Dim y2 As Integer = CInt(150 - uy2)   '反射波の描画点
                Dim y3 As Integer = CInt(150 - uy3)   '定常波の描画点
                g.DrawLine(Pens.Red, xp, yp, i2, y)
                g.DrawLine(Pens.Blue, xp, yp2, i2, y2)
                g.DrawLine(Pens.Black, xp, yp3, i2, y3)
                xp = i2
                yp = y              '次の点のためのバックアップ
                yp2 = y2            '次の点のためのバックアップ
                yp3 = y3            '次の点のためのバックアップ

            Next i  '画面の左上に向う波を描く


        Next j     '時間の更新（時間を実際の表示速度に見合う適当な値にすればよい）
        ' Dispose releases the Graphics object.
        g.Dispose()

    End Sub

    Private Sub StopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopButton.Click
        ' This is the form that Main runs, so closing it exits the application.
        Me.Close()
    End Sub
End Class
