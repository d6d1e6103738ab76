' Simulates two masses joined by three springs between fixed walls, stepping their equations of
' motion and drawing the result. StartButton_Click reads masses, spring constants and a time scale
' from the numeric controls and draws the base with tick marks. It then loops: Keisan advances
' velocities and positions, Spring redraws the springs in the picture box, and Graph plots one dot
' per mass down the form. The closeRequested flag links this loop to FormClosing, so a close
' during a run takes effect once the loop exits.
Imports System.Drawing.Graphics
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub

    Private closeRequested As Boolean          ' the window was closed during a run

    '*********************************** 
    '　２体ばね系の運動方程式
    '***********************************
    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartButton.Click
        Dim Graphics1 As System.Drawing.Graphics = Me.CreateGraphics()
        '            'グラフィックスオブジェクトの取得
        Const N As Integer = 2                '質点の数
        Dim m(N) As Double                    '質量
        Dim k(N + 1) As Double               'ばね定数
        Dim dt As Double = 0.005                '時間間隔
        Dim t, tb As Double                       '時刻
        Dim x(N + 1), v(N) As Double                  '変位、速度
        Dim xr As Integer, L0 As Double
        Dim ftx As Integer
        Dim i As Integer

        L0 = 1.5
        ftx = 100                 ' 50cmを100に拡大する
        L0 = L0 * ftx

        tb = Val(TbNumericUpDown.Text)


        ' Centres the three rest lengths on x = 320. With L0 = 150, xr = 320 - 450 / 2 = 95, so
        ' the right wall is at 545.
        xr = 320 - L0 * (N + 1) / 2        ' 壁の位置

        m(1) = Val(M1NumericUpDown.Text)
        m(2) = Val(M2NumericUpDown.Text)
        k(1) = Val(K1NumericUpDown.Text)
        k(2) = Val(K2NumericUpDown.Text)
        k(3) = Val(K3NumericUpDown.Text)

        x(0) = 0
        x(N + 1) = 0
        x(1) = 0
        ' Only the second mass starts displaced, by 50 pixels. x(0) and x(3) stay 0 and act as the
        ' walls.
        x(2) = 0.5 * ftx      '50cmを100に拡大する
        v(1) = 0
        v(2) = 0

        Me.Refresh()                                                              '再表示'
        Graphics1.DrawLine(Pens.Black, xr, 100, CInt(xr + L0 * 3), 100)                 '台の描画'
        Graphics1.DrawLine(Pens.Black, xr, 65, xr, 100)
        Graphics1.DrawLine(Pens.Black, CInt(xr + L0 * 3), 65, CInt(xr + L0 * 3), 100)
        For i = 1 To N
            Graphics1.DrawLine(Pens.Black, CInt(xr + L0 * i), 85, CInt(xr + L0 * i), 100)
        Next                                            '目盛の描画'
        Graphics1.Dispose()

        t = 0
        ' Steps until the trace reaches y = 400. With dt = 0.005 and tb = 1 that is t = 300, or
        ' 60000 steps; with tb = 50 it is 1200 steps. Every 100 steps the window answers (under Mono
        ' each DoEvents waits some 15 ms): 開始 waits until the run is over, and 終了 ends the run,
        ' then closes the window.
        StartButton.Enabled = False
        Do While (100 + t * tb) <= 400
            Keisan(N, m, k, v, x, t, dt)
            Spring(xr, L0, N, x)
            Graph(N, L0, x, t, tb)
            t = t + dt
            ' CInt rounds t / dt back to the step count, so the accumulated floating-point error
            ' in t does not skip a multiple of 100.
            If CInt(t / dt) Mod 100 = 0 Then System.Windows.Forms.Application.DoEvents()
            If closeRequested Then Exit Do
        Loop
        StartButton.Enabled = True
        If closeRequested Then Me.Close()

    End Sub

    '*****************************************
    '　　微少時間に対する位置、速度の計算
    '*****************************************
    Private Sub Keisan(ByVal n, ByVal m, ByVal k, ByRef v, ByRef x, ByVal t, ByVal dt)
        Dim a(2) As Double
        Dim i As Integer

        For i = 1 To n
            ' Spring i joins mass i-1 and mass i. With all k and m equal to 1 and x = (0, 0, 50,
            ' 0), this gives a(1) = 50 and a(2) = -100.
            a(i) = (k(i) * x(i - 1) - (k(i) + k(i + 1)) * x(i) + k(i + 1) * x(i + 1)) / m(i)
        Next

        ' On the first call only, velocity advances by half a step, so velocities sit half a step
        ' off the positions (leapfrog). The exact comparison holds only there because t starts at
        ' 0.
        If t = 0.0 Then
            For i = 1 To n
                v(i) = v(i) + a(i) * (dt / 2)
            Next
        Else
            For i = 1 To n
                v(i) = v(i) + a(i) * dt
            Next
        End If

        For i = 1 To n
            x(i) = x(i) + v(i) * dt
        Next

    End Sub

    '***************************************
    '　 ばねの描画
    '***************************************
    Private Sub Spring(ByVal xr, ByVal L0, ByVal n, ByVal x)
        Dim g As System.Drawing.Graphics = PictureBox1.CreateGraphics()
        'グラフィックスオブジェクトの取得'
        Dim b As New SolidBrush(System.Drawing.Color.Black)
        'ブラシオブジェクトを生成する'
        Dim i, j As Integer
        Dim Ls(3), Y(3), L1(10), Xs(3) As Integer

        '再表示'
        '壁の描画'
        PictureBox1.Refresh()
        g.DrawLine(Pens.Black, CInt(xr), 0, CInt(xr), 100)
        g.DrawLine(Pens.Black, CInt(xr + L0 * 3), 0, CInt(xr + L0 * 3), 100)

        ' ばね伸びの計算'
        For i = 1 To (n + 1)
            ' Each spring is drawn as 10 zigzag segments plus two half-segments, so Ls is one
            ' eleventh of its current length. At rest, 150 / 11 rounds to 14 on assignment to
            ' Integer.
            Ls(i) = (L0 - x(i - 1) + x(i)) / 11
        Next
        For i = 0 To 10
            ' Alternating +20 and -20 gives the zigzag's rise and fall.
            L1(i) = ((-1) ^ i) * 20
        Next

        ' ばねの初期位置の計算 '
        For i = 1 To n + 1
            Y(i) = 20
            ' A spring starts at the left wall or at the preceding mass's position. A black dot
            ' marks each mass, which is the start of springs 2 and 3.
            Xs(i) = xr + L0 * (i - 1) + x(i - 1)
            If i >= 2 Then
                g.FillEllipse(b, Xs(i) - 5, Y(i) - 15, 10, 10)
            End If
            g.DrawLine(Pens.Blue, Xs(i), 10, CInt(Xs(i) + Ls(i) / 2), 20)
            Xs(i) = Xs(i) + Ls(i) / 2
        Next

        ' ばねの描画 '
        For i = 1 To 10
            For j = 1 To (n + 1)
                g.DrawLine(Pens.Blue, Xs(j), Y(j), Xs(j) + Ls(j), Y(j) + L1(i))
                Xs(j) = Xs(j) + Ls(j)
                Y(j) = Y(j) + L1(i)
            Next
        Next

        For i = 1 To n
            g.DrawLine(Pens.Blue, Xs(i), Y(i), CInt(Xs(i) + Ls(i) / 2), Y(i) - 10)
        Next

        ' After the loop, i = n + 1, so the last spring ends exactly on the right wall instead of
        ' after a half-segment.
        g.DrawLine(Pens.Blue, Xs(i), Y(i), CInt(xr + 3 * L0), Y(i) - 10)
        g.Dispose()
        b.Dispose()

    End Sub

    '****************************************************
    '　 質点の運動状態を描くグラフ用のサブルーチン
    '****************************************************
    Private Sub Graph(ByVal n, ByVal L0, ByVal x, ByVal t, ByVal tb)
        Dim g As System.Drawing.Graphics = Me.CreateGraphics()
        'グラフィックスオブジェクトの取得'
        Dim b As New SolidBrush(System.Drawing.Color.Red)
        Dim c As New SolidBrush(System.Drawing.Color.Blue)
        'ブラシオブジェクトを生成する'

        Dim xptl As Integer = 320 - (L0 * (n + 1)) / 2
        'グラフ用原点位置

        g.FillRectangle(b, CInt(xptl + L0 + x(1)), CInt(100 + t * tb), 1, 1)
        ' Dots use the same origin as xr. The row is 100 + t * tb, so time runs downward at tb
        ' pixels per unit time.
        g.FillRectangle(c, CInt(xptl + L0 * 2 + x(2)), CInt(100 + t * tb), 1, 1)
        '描画（最後の2つの数字はドットの大きさを示す）
        g.Dispose()
        b.Dispose()
        c.Dispose()

    End Sub

    ' A close during a run waits until the loop has stopped: inside its DoEvents, Mono would take
    ' the message that ends the program.
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A disabled StartButton means a run is in progress.
        If Not StartButton.Enabled Then
            e.Cancel = True
            closeRequested = True
        End If
    End Sub

    ''' <summary>
    ''' Closing during a run is deferred by FormClosing until the loop stops.
    ''' </summary>
    Private Sub StopButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopButton.Click
        Me.Close()
    End Sub

End Class
