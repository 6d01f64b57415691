''' <summary>
''' Animates a mass hanging on a spring inside a picture box and plots its displacement against time
''' on the form itself. The start button reads the mass, spring constant, resistance coefficient and
''' cycle count, and shows the angular frequency and the ratio it computes. It then runs a staged
''' animation: the bare spring, the spring stretching to its rest length, the weight pulled 1 m
''' further, and free oscillation without and then with resistance. Runge advances displacement and
''' velocity by one fourth-order step, Spring redraws the spring and weight for one stage, and Graph
''' plots one curve point. Each drawing helper creates and disposes its own Graphics object per
''' call, so no drawing state is kept between calls.
''' </summary>
Public Class Form1

    '=====================================
    '  メインルーチン：単振動のシミュレーション
    '-------------------------------------
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub
    '=====================================
    '  コンストラクタ：アプリケーション起動時に実行
    '-------------------------------------
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化コードを追加します。

    End Sub

    '=====================================
    '  開始ボタンのコールバックルーチン：スタート
    '-------------------------------------
    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        Dim L, M, K As Double
        Dim GR As System.Drawing.Graphics
        GR = CreateGraphics()

        Dim G As Double = 9.8                           '重力加速度(m/s^2)
        Dim Y0 As Double = 2.0                          '原点(m)
        Dim YLIM As Integer = 100                       '図用スクリーンの高さ(ピクセル)
        Dim LL As Integer                               'ばねの刻み（Spring内で算出）

        '--- 初期設定
        M = Val(MassNumericUpDown.Text)                 'おもりの質量
        K = Val(SpringConstNumericUpDown.Text)          'ばね定数
        ' Equilibrium depth is the natural length plus the static stretch mg/k. Example:
        ' 0.01*9.8/0.1=0.98, so L=2.98 m, drawn at 298 px.
        L = Y0 + M * G / K                              '天井〜静止時のおもりの中心

        '--- 角振動数の計算
        Dim ω0 As Double        '角振動数
        ω0 = Math.Sqrt(K / M)                           '角振動数の算出
        ' Format "##.##" rounds to two decimals and drops a leading zero, so 0.5 shows as ".5".
        Omega.Text = Format(ω0, "##.##")                '表示
        Dim Τ As Double        '周期
        Τ = 2 * Math.PI / ω0                            '周期の算出

        '--- 減衰係数の計算 
        Dim MYU As Double        '抵抗係数
        MYU = Val(MyuNumericUpDown.Text)                '抵抗係数の入力
        Dim zeta As Double       '減衰比
        ' Computed as MYU/(2M); with MYU=0.02 and M=0.01 the label shows 1.
        zeta = MYU / (2 * M)                            '減衰比の計算
        ZetaValue.Text = Format(zeta, "##.##")          '表示

        '--- 各種設定値（ルンゲクッタ関連）
        Dim myuNow As Double         '計算に使う抵抗係数
        Dim dt As Double             '刻み幅
        Dim NT As Integer            '描く単振動の数
        Dim MAGY As Double           '拡大率
        Dim TK As Double             '時間
        Dim V As Double              'おもりの速度の初期値
        Dim VV As Double             'おもりの変位・速度
        ' Initial displacement in metres below the rest position; at 100 px per metre the weight
        ' starts 100 px under the rest line.
        V = 1

        NT = Val(NTNumericUpDown.Text)                  '表示する単振動の数を入力
        ' Pixels per second, so NT periods fill the 600 px from x=80 to x=680. Example: M=0.01 and
        ' K=0.1 give ω0≈3.16 and T≈1.99 s, so NT=3 gives MAGY≈100.6.
        MAGY = 600 / (NT * Τ)                           '時間軸の拡大率
        dt = 0.0002

        ' Refresh clears curves from an earlier run before the axes are drawn with GR.
        Refresh()
        GR.DrawLine(System.Drawing.Pens.DeepPink, 70, CSng(Y0 * YLIM), 80, CSng(Y0 * YLIM)) '原点
        GR.DrawLine(System.Drawing.Pens.DeepPink, 70, CSng(L * YLIM), 80, CSng(L * YLIM))    '静止位置
        ' The axis spans 1.1 times the initial displacement on each side of the rest line, ±110 px
        ' for V=1, so the undamped curve stays on it.
        GR.DrawLine(System.Drawing.Pens.Blue, 80, CSng((L - V * 1.1) * YLIM), 80, CSng((L + V * 1.1) * YLIM)) '縦軸
        GR.DrawLine(System.Drawing.Pens.Blue, 80, CSng(L * YLIM), 680, CSng(L * YLIM))     '横軸（Y=0）

        Dim KP As Integer               '場合わけ用
        ' 0: unloaded spring, 1: stretching to rest length, 2: at rest, 3: pulled 1 m down, 4:
        ' held there.
        For KP = 0 To 4                         '有／無のばね、有／無の抵抗
            ' Clearing at stages 0, 2 and 4 removes the last frame of the previous stage; stages 1
            ' and 3 clear inside Spring on every frame.
            If KP Mod 2 = 0 Then                '偶の時
                PictureBox1.Refresh()
            End If
            For KAZU As Integer = 0 To 100
                Select Case KP
                    Case 0
                    Case 1
                        ' Ramps the stretch from 0 to the static stretch L−Y0 in 100 steps; the
                        ' spring grows from natural length to rest length.
                        VV = KAZU * (L - Y0) / 100
                    Case 2
                    Case 3
                        ' Ramps the extra pull from 0 to 1 m, ending at the same 1 m offset that
                        ' stage 4 draws.
                        VV = KAZU / 100
                    Case 4
                End Select

                ' For stages 0, 2 and 4 this draws the same static picture 101 times.
                Call Spring(Y0, L, LL, YLIM, KP, VV)     'ばねの絵を書く
            Next KAZU
        Next KP

        'KP=5:無抵抗、KP=6:有抵抗　で処理
        For KP = 5 To 6
            Dim t As Double = 0                  '時刻を初期化
            ' TK is passed as Runge's velocity argument, so resetting it starts the weight at
            ' rest.
            TK = 0
            ' Both runs start from the same state, so the red and green curves begin at the same
            ' point.
            VV = V                               'おもりの初期値

            Select Case KP
                Case 5                                   '無抵抗
                    myuNow = 0
                Case 6                                   '有抵抗
                    myuNow = MYU
            End Select

            Dim KAZU As Integer = 0
            ' Stops once the next point would fall past x=680, after about NT periods.
            While t * MAGY <= 600                  '指定した数の単振動を描く
                Call Runge(myuNow, M, K, VV, TK, t, dt)              '状態を更新

                ' Draws every 0.004 s of simulated time while integration keeps its 0.0002 s
                ' steps.
                If KAZU Mod 20 = 0 Then                '20ステップごとに描画
                    Call Spring(Y0, L, LL, YLIM, KP, VV)    'ばねの絵を書く
                    Call Graph(YLIM, KP, myuNow, L, VV, t, MAGY)   '時間〜変位のグラフ
                End If
                KAZU += 1
            End While
        Next KP
        GR.Dispose()
    End Sub

    '=====================================
    '  ライブラリ関数
    '-------------------------------------
    Private Sub Runge(ByVal myu, ByVal m, ByVal k, ByRef y, ByRef v, ByRef t, ByVal dt)
        'v:速度　　y:変位　　t:時刻
        'myu:抵抗係数 ' m:質量 　k:バネ定数
        '４次のルンゲクッタ法で v, y を dt だけ進める
        Dim e(4), f(4) As Double             '速度・変位の増分
        ' The weights 1, 2, 2, 1 also divide the previous increment. Stage 1 evaluates at the
        ' start because e(0)=f(0)=0, stages 2 and 3 at half the prior increment, and stage 4 at
        ' the full third increment.
        Dim a(4) As Integer            '重み
        Dim d As Integer
        e(0) = 0
        f(0) = 0
        a(1) = 1
        a(2) = 2
        a(3) = 2
        a(4) = 1
        Dim sumV, sumY As Double
        For d = 1 To 4
            ' Velocity increment from a = −(μ/m)v − (k/m)y, evaluated at this stage's offset
            ' state.
            e(d) = -(myu / m * (v + e(d - 1) / a(d)) + k / m * (y + f(d - 1) / a(d))) * dt
            f(d) = (v + e(d - 1) / a(d)) * dt
            sumV += e(d) * a(d)
            sumY += f(d) * a(d)
        Next d
        ' Dividing the weighted sums by 6 gives (k1+2k2+2k3+k4)/6, the classic fourth-order
        ' update.
        v = v + sumV / 6                     '速度を更新
        y = y + sumY / 6                     '変位を更新
        ' The acceleration never depends on t, so t only counts elapsed time.
        t = t + dt                           '時刻の更新
        sumV = 0
        sumY = 0
    End Sub

    Private Sub Spring(ByVal L0, ByVal L, ByVal LL, ByVal kanzan, ByVal s, ByVal y)
        Dim GRAPHICS1 As System.Drawing.Graphics           'ばね
        GRAPHICS1 = PictureBox1.CreateGraphics()
        Dim Forcolor As New SolidBrush(Color.Black)
        Dim KK(20), X, YPos As Integer
        Dim Pen1 As New Pen(Color.Red, 2)

        '場合わけ
        Select Case s
            Case 0
                ' LL is one segment height. The spring drawn below spans 22·LL px: four
                ' half-segment leads plus 20 zigzags. So dividing the target length by 22 puts the
                ' weight at that depth. Example: L0=2 and kanzan=100 give LL=9, a 198 px spring.
                LL = CInt((L0 * kanzan) / 22)
                Pen1.Color = Color.Blue
            Case 1
                LL = CInt((L0 + y) * kanzan / 22)      'L0:自然長　y:位置
                ' The length changes between calls, so the previous frame is cleared first.
                PictureBox1.Refresh()
                Pen1.Color = Color.Blue
            Case 2
                LL = CInt((L * kanzan) / 22)
                Pen1.Color = Color.Blue
            Case 3
                LL = CInt((L + y) * kanzan / 22)
                PictureBox1.Refresh()
                Pen1.Color = Color.Blue
            Case 4
                LL = CInt(((L + 1.0) * kanzan) / 22)
                Pen1.Color = Color.Blue
            Case 5
                LL = CInt((L + y) * kanzan / 22)
                PictureBox1.Refresh()
                Pen1.Color = Color.Red
            Case 6
                LL = CInt((L + y) * kanzan / 22)
                PictureBox1.Refresh()
                Pen1.Color = Color.SeaGreen
        End Select

        '天井
        GRAPHICS1.DrawLine(Pens.DeepPink, 15, 0, 45, 0)

        'ばねの折れ幅（左右交互）
        Dim N As Integer
        For N = 0 To 20
            ' This gives +20 for even N and −20 for odd N. The zigzag uses N=1..20, so X swings
            ' between 40 and 20 and ends back at 40.
            KK(N) = Math.Pow(-1, N) * 20
        Next N

        'ばねを描く
        X = 40
        YPos = 0
        GRAPHICS1.DrawLine(Pen1, (X - 10), YPos, (X - 10), CInt(YPos + LL / 2))
        YPos = YPos + LL / 2
        GRAPHICS1.DrawLine(Pen1, (X - 10), YPos, X, CInt(YPos + LL / 2))
        YPos = YPos + LL / 2
        For N = 1 To 20
            GRAPHICS1.DrawLine(Pen1, X, YPos, (X + KK(N)), (YPos + LL))
            X += KK(N) : YPos += LL
        Next N
        ' Mirrors the top leads, returning to the x=30 line before the weight.
        GRAPHICS1.DrawLine(Pen1, X, YPos, (X - 10), CInt(YPos + LL / 2))
        YPos = YPos + CInt(LL / 2)
        GRAPHICS1.DrawLine(Pen1, (X - 10), YPos, (X - 10), CInt(YPos + LL / 2))
        YPos = YPos + LL / 2

        'おもりを書く
        If s >= 1 Then
            ' The weight is a 10 px circle centred on x=30 at the spring's end; stage 0 shows the
            ' bare spring only.
            GRAPHICS1.FillEllipse(Forcolor, X - 15, YPos, 10, 10)
        End If
        Pen1.Dispose()
        Forcolor.Dispose()
        GRAPHICS1.Dispose()
    End Sub

    '時間〜変位のグラフに点を打つ
    Private Sub Graph(ByVal kanzan, ByVal s, ByVal myu, ByVal L, ByRef y, ByRef t, ByVal tk)
        Dim Brush1x, Brush2x As SolidBrush
        Dim GRAPHICS As System.Drawing.Graphics
        GRAPHICS = CreateGraphics()
        Brush1x = New System.Drawing.SolidBrush(Color.Red)
        Brush2x = New System.Drawing.SolidBrush(Color.SeaGreen)
        ' tk receives MAGY, so t·tk is pixels along the time axis. The depth (L+y)·kanzan matches
        ' the rest line drawn at L·YLIM. Only stages 5 and 6 plot, in Spring's red and sea green.
        Select Case s
            Case 5                 '無抵抗
                GRAPHICS.FillRectangle(Brush1x, 80 + CInt(t * tk), CInt((L + y) * kanzan), 2, 2)
            Case 6                 '有抵抗
                GRAPHICS.FillRectangle(Brush2x, 80 + CInt(t * tk), CInt((L + y) * kanzan), 2, 2)
        End Select
        Brush1x.Dispose()
        Brush2x.Dispose()
        GRAPHICS.Dispose()
    End Sub

    Private Sub EndButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndButton.Click
        ' Closing the form ends Application.Run in Main.
        Close()
    End Sub


End Class
