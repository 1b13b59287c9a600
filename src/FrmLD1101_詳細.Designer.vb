<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLD1101_詳細
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel
        Me.txtTEXT1 = New NnsTextBox.NnsTextBox
        Me.txtTEXT2 = New NnsTextBox.NnsTextBox
        Me.txtTEXT3 = New NnsTextBox.NnsTextBox
        Me.txtTEXT4 = New NnsTextBox.NnsTextBox
        Me.txtTEXT6 = New NnsTextBox.NnsTextBox
        Me.txtTEXT5 = New NnsTextBox.NnsTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 588)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 117
        Me.CntFP.TabStop = False
        '
        'txtTEXT1
        '
        Me.txtTEXT1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEXT1.Location = New System.Drawing.Point(348, 4)
        Me.txtTEXT1.MaxLength = 74
        Me.txtTEXT1.Name = "txtTEXT1"
        Me.txtTEXT1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Normal
        Me.txtTEXT1.NnsDecimal = 0
        Me.txtTEXT1.NnsDefault = ""
        Me.txtTEXT1.NnsErrValue = False
        Me.txtTEXT1.NnsExitCheck = False
        Me.txtTEXT1.NnsFormat = ""
        Me.txtTEXT1.NnsMaxByte = 74
        Me.txtTEXT1.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Normal
        Me.txtTEXT1.NnsMsg = ""
        Me.txtTEXT1.NnsNextFocus = True
        Me.txtTEXT1.NnsOnlyChar = ""
        Me.txtTEXT1.NnsSelAll = False
        Me.txtTEXT1.Nnsﾏｲﾅｽ = False
        Me.txtTEXT1.Size = New System.Drawing.Size(656, 23)
        Me.txtTEXT1.TabIndex = 0
        '
        'txtTEXT2
        '
        Me.txtTEXT2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEXT2.Location = New System.Drawing.Point(348, 29)
        Me.txtTEXT2.MaxLength = 74
        Me.txtTEXT2.Name = "txtTEXT2"
        Me.txtTEXT2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Normal
        Me.txtTEXT2.NnsDecimal = 0
        Me.txtTEXT2.NnsDefault = ""
        Me.txtTEXT2.NnsErrValue = False
        Me.txtTEXT2.NnsExitCheck = False
        Me.txtTEXT2.NnsFormat = ""
        Me.txtTEXT2.NnsMaxByte = 74
        Me.txtTEXT2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Normal
        Me.txtTEXT2.NnsMsg = ""
        Me.txtTEXT2.NnsNextFocus = True
        Me.txtTEXT2.NnsOnlyChar = ""
        Me.txtTEXT2.NnsSelAll = False
        Me.txtTEXT2.Nnsﾏｲﾅｽ = False
        Me.txtTEXT2.Size = New System.Drawing.Size(656, 23)
        Me.txtTEXT2.TabIndex = 1
        '
        'txtTEXT3
        '
        Me.txtTEXT3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEXT3.Location = New System.Drawing.Point(348, 54)
        Me.txtTEXT3.MaxLength = 148
        Me.txtTEXT3.Multiline = True
        Me.txtTEXT3.Name = "txtTEXT3"
        Me.txtTEXT3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Normal
        Me.txtTEXT3.NnsDecimal = 0
        Me.txtTEXT3.NnsDefault = ""
        Me.txtTEXT3.NnsErrValue = False
        Me.txtTEXT3.NnsExitCheck = False
        Me.txtTEXT3.NnsFormat = ""
        Me.txtTEXT3.NnsMaxByte = 148
        Me.txtTEXT3.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Normal
        Me.txtTEXT3.NnsMsg = ""
        Me.txtTEXT3.NnsNextFocus = False
        Me.txtTEXT3.NnsOnlyChar = ""
        Me.txtTEXT3.NnsSelAll = False
        Me.txtTEXT3.Nnsﾏｲﾅｽ = False
        Me.txtTEXT3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTEXT3.Size = New System.Drawing.Size(656, 46)
        Me.txtTEXT3.TabIndex = 2
        '
        'txtTEXT4
        '
        Me.txtTEXT4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEXT4.Location = New System.Drawing.Point(348, 104)
        Me.txtTEXT4.MaxLength = 666
        Me.txtTEXT4.Multiline = True
        Me.txtTEXT4.Name = "txtTEXT4"
        Me.txtTEXT4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Normal
        Me.txtTEXT4.NnsDecimal = 0
        Me.txtTEXT4.NnsDefault = ""
        Me.txtTEXT4.NnsErrValue = False
        Me.txtTEXT4.NnsExitCheck = False
        Me.txtTEXT4.NnsFormat = ""
        Me.txtTEXT4.NnsMaxByte = 666
        Me.txtTEXT4.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Normal
        Me.txtTEXT4.NnsMsg = ""
        Me.txtTEXT4.NnsNextFocus = False
        Me.txtTEXT4.NnsOnlyChar = ""
        Me.txtTEXT4.NnsSelAll = False
        Me.txtTEXT4.Nnsﾏｲﾅｽ = False
        Me.txtTEXT4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTEXT4.Size = New System.Drawing.Size(656, 175)
        Me.txtTEXT4.TabIndex = 3
        '
        'txtTEXT6
        '
        Me.txtTEXT6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEXT6.Location = New System.Drawing.Point(348, 284)
        Me.txtTEXT6.MaxLength = 1110
        Me.txtTEXT6.Multiline = True
        Me.txtTEXT6.Name = "txtTEXT6"
        Me.txtTEXT6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Normal
        Me.txtTEXT6.NnsDecimal = 0
        Me.txtTEXT6.NnsDefault = ""
        Me.txtTEXT6.NnsErrValue = False
        Me.txtTEXT6.NnsExitCheck = False
        Me.txtTEXT6.NnsFormat = ""
        Me.txtTEXT6.NnsMaxByte = 1110
        Me.txtTEXT6.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Normal
        Me.txtTEXT6.NnsMsg = ""
        Me.txtTEXT6.NnsNextFocus = False
        Me.txtTEXT6.NnsOnlyChar = ""
        Me.txtTEXT6.NnsSelAll = False
        Me.txtTEXT6.Nnsﾏｲﾅｽ = False
        Me.txtTEXT6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTEXT6.Size = New System.Drawing.Size(656, 300)
        Me.txtTEXT6.TabIndex = 5
        '
        'txtTEXT5
        '
        Me.txtTEXT5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEXT5.Location = New System.Drawing.Point(4, 284)
        Me.txtTEXT5.MaxLength = 270
        Me.txtTEXT5.Multiline = True
        Me.txtTEXT5.Name = "txtTEXT5"
        Me.txtTEXT5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Normal
        Me.txtTEXT5.NnsDecimal = 0
        Me.txtTEXT5.NnsDefault = ""
        Me.txtTEXT5.NnsErrValue = False
        Me.txtTEXT5.NnsExitCheck = False
        Me.txtTEXT5.NnsFormat = ""
        Me.txtTEXT5.NnsMaxByte = 270
        Me.txtTEXT5.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEXT5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Normal
        Me.txtTEXT5.NnsMsg = ""
        Me.txtTEXT5.NnsNextFocus = False
        Me.txtTEXT5.NnsOnlyChar = ""
        Me.txtTEXT5.NnsSelAll = False
        Me.txtTEXT5.Nnsﾏｲﾅｽ = False
        Me.txtTEXT5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTEXT5.Size = New System.Drawing.Size(340, 300)
        Me.txtTEXT5.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 20)
        Me.Label1.TabIndex = 236
        Me.Label1.Text = "クレーム　：　年月日"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(4, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(340, 20)
        Me.Label2.TabIndex = 237
        Me.Label2.Text = "クレーム　：　ブランド"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(4, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(340, 46)
        Me.Label3.TabIndex = 238
        Me.Label3.Text = "クレーム　：　原因"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(4, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(340, 175)
        Me.Label4.TabIndex = 239
        Me.Label4.Text = "クレーム　：　"
        '
        'FrmLD1101_詳細
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 685)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTEXT5)
        Me.Controls.Add(Me.txtTEXT6)
        Me.Controls.Add(Me.txtTEXT4)
        Me.Controls.Add(Me.txtTEXT3)
        Me.Controls.Add(Me.txtTEXT2)
        Me.Controls.Add(Me.txtTEXT1)
        Me.Controls.Add(Me.CntFP)
        Me.KeyPreview = True
        Me.Name = "FrmLD1101_詳細"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "詳細表示"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtTEXT1 As NnsTextBox.NnsTextBox
    Public WithEvents txtTEXT3 As NnsTextBox.NnsTextBox
    Public WithEvents txtTEXT4 As NnsTextBox.NnsTextBox
    Public WithEvents txtTEXT6 As NnsTextBox.NnsTextBox
    Public WithEvents txtTEXT5 As NnsTextBox.NnsTextBox
    Public WithEvents txtTEXT2 As NnsTextBox.NnsTextBox
End Class
