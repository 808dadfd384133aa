Partial Class Form1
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

    Friend WithEvents StopButton As System.Windows.Forms.Button
    Friend WithEvents WaveLengthLabel As System.Windows.Forms.Label
    Friend WithEvents NumberLabel As System.Windows.Forms.Label
    Friend WithEvents NumericValueBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartButton As System.Windows.Forms.Button

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.WaveLengthLabel = New System.Windows.Forms.Label
        Me.NumberLabel = New System.Windows.Forms.Label
        Me.NumericValueBox = New System.Windows.Forms.NumericUpDown
        Me.StartButton = New System.Windows.Forms.Button
        Me.StopButton = New System.Windows.Forms.Button
        CType(Me.NumericValueBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WaveLengthLabel
        '
        Me.WaveLengthLabel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.WaveLengthLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WaveLengthLabel.Location = New System.Drawing.Point(672, 152)
        Me.WaveLengthLabel.Name = "WaveLengthLabel"
        Me.WaveLengthLabel.Size = New System.Drawing.Size(104, 24)
        Me.WaveLengthLabel.TabIndex = 2
        Me.WaveLengthLabel.Text = "波長＝２L／ｎ"
        '
        'NumberLabel
        '
        Me.NumberLabel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.NumberLabel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumberLabel.Location = New System.Drawing.Point(688, 184)
        Me.NumberLabel.Name = "NumberLabel"
        Me.NumberLabel.Size = New System.Drawing.Size(48, 24)
        Me.NumberLabel.TabIndex = 3
        Me.NumberLabel.Text = "ｎ＝"
        '
        'NumericValueBox
        '
        Me.NumericValueBox.BackColor = System.Drawing.SystemColors.Info
        Me.NumericValueBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericValueBox.Location = New System.Drawing.Point(728, 184)
        Me.NumericValueBox.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericValueBox.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericValueBox.Name = "NumericValueBox"
        Me.NumericValueBox.Size = New System.Drawing.Size(40, 23)
        Me.NumericValueBox.TabIndex = 4
        Me.NumericValueBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericValueBox.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'StartButton
        '
        Me.StartButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.StartButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StartButton.Location = New System.Drawing.Point(712, 232)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(48, 24)
        Me.StartButton.TabIndex = 5
        Me.StartButton.Text = "開始"
        '
        'StopButton
        '
        Me.StopButton.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.StopButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StopButton.Location = New System.Drawing.Point(712, 272)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(48, 24)
        Me.StopButton.TabIndex = 6
        Me.StopButton.Text = "終了"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(784, 318)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.StopButton, Me.StartButton, Me.NumericValueBox, Me.NumberLabel, Me.WaveLengthLabel})
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.NumericValueBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
