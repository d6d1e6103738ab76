Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents K1Label As System.Windows.Forms.Label
    Friend WithEvents K2Label As System.Windows.Forms.Label
    Friend WithEvents K3Label As System.Windows.Forms.Label
    Friend WithEvents K1NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents TbNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents K2NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents K3NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents TbLabel As System.Windows.Forms.Label
    Friend WithEvents M1Label As System.Windows.Forms.Label
    Friend WithEvents M2NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents M1NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents StopButton As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.K1Label = New System.Windows.Forms.Label
        Me.K2Label = New System.Windows.Forms.Label
        Me.K3Label = New System.Windows.Forms.Label
        Me.K1NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.K2NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.K3NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.M1Label = New System.Windows.Forms.Label
        Me.M1NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.M2NumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.StartButton = New System.Windows.Forms.Button
        Me.StopButton = New System.Windows.Forms.Button
        Me.TbLabel = New System.Windows.Forms.Label
        Me.TbNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.K1NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.K2NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.K3NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M1NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.M2NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'K1Label
        '
        Me.K1Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K1Label.Location = New System.Drawing.Point(8, 8)
        Me.K1Label.Name = "K1Label"
        Me.K1Label.Size = New System.Drawing.Size(112, 24)
        Me.K1Label.TabIndex = 0
        Me.K1Label.Text = "ばね定数ｋ1＝"
        '
        'K2Label
        '
        Me.K2Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K2Label.Location = New System.Drawing.Point(208, 8)
        Me.K2Label.Name = "K2Label"
        Me.K2Label.Size = New System.Drawing.Size(112, 32)
        Me.K2Label.TabIndex = 1
        Me.K2Label.Text = "ばね定数ｋ0＝"
        '
        'K3Label
        '
        Me.K3Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K3Label.Location = New System.Drawing.Point(400, 8)
        Me.K3Label.Name = "K3Label"
        Me.K3Label.Size = New System.Drawing.Size(112, 24)
        Me.K3Label.TabIndex = 2
        Me.K3Label.Text = "ばね定数ｋ2＝"
        '
        'K1NumericUpDown
        '
        Me.K1NumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.K1NumericUpDown.DecimalPlaces = 2
        Me.K1NumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K1NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.K1NumericUpDown.Location = New System.Drawing.Point(120, 8)
        Me.K1NumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.K1NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.K1NumericUpDown.Name = "K1NumericUpDown"
        Me.K1NumericUpDown.Size = New System.Drawing.Size(80, 23)
        Me.K1NumericUpDown.TabIndex = 3
        Me.K1NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.K1NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'K2NumericUpDown
        '
        Me.K2NumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.K2NumericUpDown.DecimalPlaces = 2
        Me.K2NumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K2NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.K2NumericUpDown.Location = New System.Drawing.Point(320, 8)
        Me.K2NumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.K2NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.K2NumericUpDown.Name = "K2NumericUpDown"
        Me.K2NumericUpDown.Size = New System.Drawing.Size(80, 23)
        Me.K2NumericUpDown.TabIndex = 4
        Me.K2NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.K2NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'K3NumericUpDown
        '
        Me.K3NumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.K3NumericUpDown.DecimalPlaces = 2
        Me.K3NumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.K3NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.K3NumericUpDown.Location = New System.Drawing.Point(512, 8)
        Me.K3NumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.K3NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.K3NumericUpDown.Name = "K3NumericUpDown"
        Me.K3NumericUpDown.Size = New System.Drawing.Size(72, 23)
        Me.K3NumericUpDown.TabIndex = 5
        Me.K3NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.K3NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'M1Label
        '
        Me.M1Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.M1Label.Location = New System.Drawing.Point(112, 40)
        Me.M1Label.Name = "M1Label"
        Me.M1Label.TabIndex = 6
        Me.M1Label.Text = "質量ｍ１＝"
        '
        'M1NumericUpDown
        '
        Me.M1NumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.M1NumericUpDown.DecimalPlaces = 2
        Me.M1NumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.M1NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.M1NumericUpDown.Location = New System.Drawing.Point(216, 40)
        Me.M1NumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.M1NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.M1NumericUpDown.Name = "M1NumericUpDown"
        Me.M1NumericUpDown.Size = New System.Drawing.Size(72, 23)
        Me.M1NumericUpDown.TabIndex = 7
        Me.M1NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.M1NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "質量ｍ２＝"
        '
        'M2NumericUpDown
        '
        Me.M2NumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.M2NumericUpDown.DecimalPlaces = 2
        Me.M2NumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.M2NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.M2NumericUpDown.Location = New System.Drawing.Point(400, 40)
        Me.M2NumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.M2NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.M2NumericUpDown.Name = "M2NumericUpDown"
        Me.M2NumericUpDown.Size = New System.Drawing.Size(80, 23)
        Me.M2NumericUpDown.TabIndex = 9
        Me.M2NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.M2NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'StartButton
        '
        Me.StartButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.StartButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StartButton.Location = New System.Drawing.Point(656, 8)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(80, 32)
        Me.StartButton.TabIndex = 10
        Me.StartButton.Text = "開始"
        '
        'StopButton
        '
        Me.StopButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.StopButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StopButton.Location = New System.Drawing.Point(656, 56)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(80, 32)
        Me.StopButton.TabIndex = 11
        Me.StopButton.Text = "終了"
        '
        'TbLabel
        '
        Me.TbLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TbLabel.Location = New System.Drawing.Point(488, 40)
        Me.TbLabel.Name = "TbLabel"
        Me.TbLabel.Size = New System.Drawing.Size(112, 24)
        Me.TbLabel.TabIndex = 12
        Me.TbLabel.Text = "t-軸の倍率＝"
        '
        'TbNumericUpDown
        '
        Me.TbNumericUpDown.BackColor = System.Drawing.SystemColors.Info
        Me.TbNumericUpDown.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TbNumericUpDown.Location = New System.Drawing.Point(600, 40)
        Me.TbNumericUpDown.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TbNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TbNumericUpDown.Name = "TbNumericUpDown"
        Me.TbNumericUpDown.Size = New System.Drawing.Size(56, 23)
        Me.TbNumericUpDown.TabIndex = 13
        Me.TbNumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TbNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(648, 24)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(752, 414)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.TbNumericUpDown, Me.TbLabel, Me.StopButton, Me.StartButton, Me.M2NumericUpDown, Me.Label1, Me.M1NumericUpDown, Me.M1Label, Me.K3NumericUpDown, Me.K2NumericUpDown, Me.K1NumericUpDown, Me.K3Label, Me.K2Label, Me.K1Label})
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.K1NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K2NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K3NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M1NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.M2NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
