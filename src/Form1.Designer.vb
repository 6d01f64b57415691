Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MassLabel = New System.Windows.Forms.Label
        Me.MassNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.StartButton = New System.Windows.Forms.Button
        Me.EndButton = New System.Windows.Forms.Button
        Me.SpringConstLabel = New System.Windows.Forms.Label
        Me.SpringConstNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.OmegaLabel = New System.Windows.Forms.Label
        Me.Omega = New System.Windows.Forms.Label
        Me.myuLabel = New System.Windows.Forms.Label
        Me.MyuNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.zetaLabel = New System.Windows.Forms.Label
        Me.ZetaValue = New System.Windows.Forms.Label
        Me.NTLabel = New System.Windows.Forms.Label
        Me.NTNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.MassNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpringConstNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyuNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NTNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MassLabel
        '
        Me.MassLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MassLabel.Location = New System.Drawing.Point(80, 8)
        Me.MassLabel.Name = "MassLabel"
        Me.MassLabel.Size = New System.Drawing.Size(128, 32)
        Me.MassLabel.TabIndex = 0
        Me.MassLabel.Text = "おもりの質量ｍ＝"
        '
        'MassNumericUpDown
        '
        Me.MassNumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.MassNumericUpDown.DecimalPlaces = 2
        Me.MassNumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MassNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.MassNumericUpDown.Location = New System.Drawing.Point(208, 8)
        Me.MassNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.MassNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.MassNumericUpDown.Name = "MassNumericUpDown"
        Me.MassNumericUpDown.Size = New System.Drawing.Size(64, 23)
        Me.MassNumericUpDown.TabIndex = 1
        Me.MassNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MassNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'StartButton
        '
        Me.StartButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.StartButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StartButton.Location = New System.Drawing.Point(656, 8)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(64, 32)
        Me.StartButton.TabIndex = 2
        Me.StartButton.Text = "開始"
        '
        'EndButton
        '
        Me.EndButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.EndButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EndButton.Location = New System.Drawing.Point(656, 48)
        Me.EndButton.Name = "EndButton"
        Me.EndButton.Size = New System.Drawing.Size(64, 32)
        Me.EndButton.TabIndex = 3
        Me.EndButton.Text = "終了"
        '
        'SpringConstLabel
        '
        Me.SpringConstLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SpringConstLabel.Location = New System.Drawing.Point(304, 8)
        Me.SpringConstLabel.Name = "SpringConstLabel"
        Me.SpringConstLabel.Size = New System.Drawing.Size(96, 32)
        Me.SpringConstLabel.TabIndex = 4
        Me.SpringConstLabel.Text = "ばね定数ｋ＝"
        '
        'SpringConstNumericUpDown
        '
        Me.SpringConstNumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.SpringConstNumericUpDown.DecimalPlaces = 2
        Me.SpringConstNumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SpringConstNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.SpringConstNumericUpDown.Location = New System.Drawing.Point(400, 8)
        Me.SpringConstNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SpringConstNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.SpringConstNumericUpDown.Name = "SpringConstNumericUpDown"
        Me.SpringConstNumericUpDown.Size = New System.Drawing.Size(64, 23)
        Me.SpringConstNumericUpDown.TabIndex = 5
        Me.SpringConstNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SpringConstNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'OmegaLabel
        '
        Me.OmegaLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OmegaLabel.Location = New System.Drawing.Point(464, 8)
        Me.OmegaLabel.Name = "OmegaLabel"
        Me.OmegaLabel.Size = New System.Drawing.Size(120, 32)
        Me.OmegaLabel.TabIndex = 6
        Me.OmegaLabel.Text = "角振動数ωo＝"
        '
        'Omega
        '
        Me.Omega.BackColor = System.Drawing.SystemColors.Control
        Me.Omega.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Omega.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Omega.Location = New System.Drawing.Point(584, 8)
        Me.Omega.Name = "Omega"
        Me.Omega.Size = New System.Drawing.Size(64, 24)
        Me.Omega.TabIndex = 7
        Me.Omega.Text = "0"
        '
        'myuLabel
        '
        Me.myuLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.myuLabel.Location = New System.Drawing.Point(96, 40)
        Me.myuLabel.Name = "myuLabel"
        Me.myuLabel.Size = New System.Drawing.Size(112, 32)
        Me.myuLabel.TabIndex = 8
        Me.myuLabel.Text = "抵抗係数μ＝"
        '
        'MyuNumericUpDown
        '
        Me.MyuNumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.MyuNumericUpDown.DecimalPlaces = 2
        Me.MyuNumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyuNumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.MyuNumericUpDown.Location = New System.Drawing.Point(208, 40)
        Me.MyuNumericUpDown.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.MyuNumericUpDown.Name = "MyuNumericUpDown"
        Me.MyuNumericUpDown.Size = New System.Drawing.Size(64, 23)
        Me.MyuNumericUpDown.TabIndex = 9
        Me.MyuNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'zetaLabel
        '
        Me.zetaLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zetaLabel.Location = New System.Drawing.Point(504, 48)
        Me.zetaLabel.Name = "zetaLabel"
        Me.zetaLabel.Size = New System.Drawing.Size(80, 32)
        Me.zetaLabel.TabIndex = 10
        Me.zetaLabel.Text = "μ/2m＝"
        '
        'ZetaValue
        '
        Me.ZetaValue.BackColor = System.Drawing.SystemColors.Control
        Me.ZetaValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ZetaValue.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZetaValue.Location = New System.Drawing.Point(584, 48)
        Me.ZetaValue.Name = "ZetaValue"
        Me.ZetaValue.Size = New System.Drawing.Size(64, 24)
        Me.ZetaValue.TabIndex = 11
        Me.ZetaValue.Text = "0"
        '
        'NTLabel
        '
        Me.NTLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NTLabel.Location = New System.Drawing.Point(272, 40)
        Me.NTLabel.Name = "NTLabel"
        Me.NTLabel.Size = New System.Drawing.Size(128, 24)
        Me.NTLabel.TabIndex = 12
        Me.NTLabel.Text = "描く単振動の数＝"
        '
        'NTNumericUpDown
        '
        Me.NTNumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.NTNumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NTNumericUpDown.Location = New System.Drawing.Point(400, 40)
        Me.NTNumericUpDown.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NTNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NTNumericUpDown.Name = "NTNumericUpDown"
        Me.NTNumericUpDown.Size = New System.Drawing.Size(64, 23)
        Me.NTNumericUpDown.TabIndex = 13
        Me.NTNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NTNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 472)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(728, 478)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.NTNumericUpDown, Me.NTLabel, Me.ZetaValue, Me.zetaLabel, Me.MyuNumericUpDown, Me.myuLabel, Me.Omega, Me.OmegaLabel, Me.SpringConstNumericUpDown, Me.SpringConstLabel, Me.EndButton, Me.StartButton, Me.MassNumericUpDown, Me.MassLabel})
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.MassNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpringConstNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyuNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NTNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MassLabel As System.Windows.Forms.Label
    Friend WithEvents MassNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents EndButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SpringConstLabel As System.Windows.Forms.Label
    Friend WithEvents SpringConstNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents OmegaLabel As System.Windows.Forms.Label
    Friend WithEvents NTNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Omega As System.Windows.Forms.Label
    Friend WithEvents myuLabel As System.Windows.Forms.Label
    Friend WithEvents MyuNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents zetaLabel As System.Windows.Forms.Label
    Friend WithEvents NTLabel As System.Windows.Forms.Label
    Friend WithEvents ZetaValue As System.Windows.Forms.Label

End Class
