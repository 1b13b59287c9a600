Partial Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'txtサイト３
        '
        Me.txtサイト３.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txtサイト３.NnsDecimal = 0
        Me.txtサイト３.NnsDefault = ""
        Me.txtサイト３.NnsErrValue = false
        Me.txtサイト３.NnsExitCheck = true
        Me.txtサイト３.NnsFormat = "#0"
        Me.txtサイト３.NnsMaxByte = 3
        Me.txtサイト３.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト３.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト３.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト３.NnsNextFocus = false
        Me.txtサイト３.NnsOnlyChar = ""
        Me.txtサイト３.NnsSelAll = true
        Me.txtサイト３.Nnsﾏｲﾅｽ = false
        Me.txtサイト３.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト３.TabIndex = 107
        Me.txtサイト３.Tag = "49"
        Me.txtサイト３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイト２
        '
        Me.txtサイト２.AcceptsReturn = true
        Me.txtサイト２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト２.HideSelection = false
        Me.txtサイト２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト２.Location = New System.Drawing.Point(283, 277)
        Me.txtサイト２.MaxLength = 3
        Me.txtサイト２.Name = "txtサイト２"
        Me.txtサイト２.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txtサイト２.NnsDecimal = 0
        Me.txtサイト２.NnsDefault = ""
        Me.txtサイト２.NnsErrValue = false
        Me.txtサイト２.NnsExitCheck = true
        Me.txtサイト２.NnsFormat = "#0"
        Me.txtサイト２.NnsMaxByte = 3
        Me.txtサイト２.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト２.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト２.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト２.NnsNextFocus = false
        Me.txtサイト２.NnsOnlyChar = ""
        Me.txtサイト２.NnsSelAll = true
        Me.txtサイト２.Nnsﾏｲﾅｽ = false
        Me.txtサイト２.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト２.TabIndex = 106
        Me.txtサイト２.Tag = "47"
        Me.txtサイト２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日４
        '
        Me.txt締日４.AcceptsReturn = true
        Me.txt締日４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日４.HideSelection = false
        Me.txt締日４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日４.Location = New System.Drawing.Point(501, 255)
        Me.txt締日４.MaxLength = 2
        Me.txt締日４.Name = "txt締日４"
        Me.txt締日４.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt締日４.NnsDecimal = 0
        Me.txt締日４.NnsDefault = ""
        Me.txt締日４.NnsErrValue = false
        Me.txt締日４.NnsExitCheck = true
        Me.txt締日４.NnsFormat = "#0"
        Me.txt締日４.NnsMaxByte = 2
        Me.txt締日４.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日４.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日４.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日４.NnsMsg = "入力は 0-99 です。"
        Me.txt締日４.NnsNextFocus = false
        Me.txt締日４.NnsOnlyChar = ""
        Me.txt締日４.NnsSelAll = true
        Me.txt締日４.Nnsﾏｲﾅｽ = false
        Me.txt締日４.Size = New System.Drawing.Size(100, 22)
        Me.txt締日４.TabIndex = 105
        Me.txt締日４.Tag = "50"
        Me.txt締日４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日３
        '
        Me.txt締日３.AcceptsReturn = true
        Me.txt締日３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日３.HideSelection = false
        Me.txt締日３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日３.Location = New System.Drawing.Point(392, 255)
        Me.txt締日３.MaxLength = 2
        Me.txt締日３.Name = "txt締日３"
        Me.txt締日３.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt締日３.NnsDecimal = 0
        Me.txt締日３.NnsDefault = ""
        Me.txt締日３.NnsErrValue = false
        Me.txt締日３.NnsExitCheck = true
        Me.txt締日３.NnsFormat = "#0"
        Me.txt締日３.NnsMaxByte = 2
        Me.txt締日３.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日３.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日３.NnsMsg = "入力は 0-99 です。"
        Me.txt締日３.NnsNextFocus = false
        Me.txt締日３.NnsOnlyChar = ""
        Me.txt締日３.NnsSelAll = true
        Me.txt締日３.Nnsﾏｲﾅｽ = false
        Me.txt締日３.Size = New System.Drawing.Size(100, 22)
        Me.txt締日３.TabIndex = 104
        Me.txt締日３.Tag = "48"
        Me.txt締日３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日２
        '
        Me.txt締日２.AcceptsReturn = true
        Me.txt締日２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日２.HideSelection = false
        Me.txt締日２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日２.Location = New System.Drawing.Point(283, 255)
        Me.txt締日２.MaxLength = 2
        Me.txt締日２.Name = "txt締日２"
        Me.txt締日２.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt締日２.NnsDecimal = 0
        Me.txt締日２.NnsDefault = ""
        Me.txt締日２.NnsErrValue = false
        Me.txt締日２.NnsExitCheck = true
        Me.txt締日２.NnsFormat = "#0"
        Me.txt締日２.NnsMaxByte = 2
        Me.txt締日２.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日２.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日２.NnsMsg = "入力は 0-99 です。"
        Me.txt締日２.NnsNextFocus = false
        Me.txt締日２.NnsOnlyChar = ""
        Me.txt締日２.NnsSelAll = true
        Me.txt締日２.Nnsﾏｲﾅｽ = false
        Me.txt締日２.Size = New System.Drawing.Size(100, 22)
        Me.txt締日２.TabIndex = 103
        Me.txt締日２.Tag = "46"
        Me.txt締日２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblタイトル４
        '
        Me.lblタイトル４.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル４.Location = New System.Drawing.Point(501, 233)
        Me.lblタイトル４.Name = "lblタイトル４"
        Me.lblタイトル４.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル４.TabIndex = 102
        Me.lblタイトル４.Text = "④"
        Me.lblタイトル４.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル３
        '
        Me.lblタイトル３.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル３.Location = New System.Drawing.Point(392, 233)
        Me.lblタイトル３.Name = "lblタイトル３"
        Me.lblタイトル３.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル３.TabIndex = 101
        Me.lblタイトル３.Text = "③"
        Me.lblタイトル３.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル２
        '
        Me.lblタイトル２.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル２.Location = New System.Drawing.Point(283, 233)
        Me.lblタイトル２.Name = "lblタイトル２"
        Me.lblタイトル２.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル２.TabIndex = 100
        Me.lblタイトル２.Text = "②"
        Me.lblタイトル２.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル１
        '
        Me.lblタイトル１.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル１.Location = New System.Drawing.Point(174, 233)
        Me.lblタイトル１.Name = "lblタイトル１"
        Me.lblタイトル１.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル１.TabIndex = 99
        Me.lblタイトル１.Text = "①"
        Me.lblタイトル１.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル０
        '
        Me.lblタイトル０.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル０.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル０.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル０.Location = New System.Drawing.Point(18, 233)
        Me.lblタイトル０.Name = "lblタイトル０"
        Me.lblタイトル０.Size = New System.Drawing.Size(160, 22)
        Me.lblタイトル０.TabIndex = 98
        Me.lblタイトル０.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtサイト１
        '
        Me.txtサイト１.AcceptsReturn = true
        Me.txtサイト１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト１.HideSelection = false
        Me.txtサイト１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト１.Location = New System.Drawing.Point(174, 277)
        Me.txtサイト１.MaxLength = 3
        Me.txtサイト１.Name = "txtサイト１"
        Me.txtサイト１.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txtサイト１.NnsDecimal = 0
        Me.txtサイト１.NnsDefault = ""
        Me.txtサイト１.NnsErrValue = false
        Me.txtサイト１.NnsExitCheck = true
        Me.txtサイト１.NnsFormat = "#0"
        Me.txtサイト１.NnsMaxByte = 3
        Me.txtサイト１.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト１.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtサイト１.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト１.NnsNextFocus = false
        Me.txtサイト１.NnsOnlyChar = ""
        Me.txtサイト１.NnsSelAll = true
        Me.txtサイト１.Nnsﾏｲﾅｽ = false
        Me.txtサイト１.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト１.TabIndex = 96
        Me.txtサイト１.Tag = "45"
        Me.txtサイト１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblサイト
        '
        Me.lblサイト.BackColor = System.Drawing.Color.Transparent
        Me.lblサイト.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイト.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイト.Location = New System.Drawing.Point(18, 277)
        Me.lblサイト.Name = "lblサイト"
        Me.lblサイト.Size = New System.Drawing.Size(160, 22)
        Me.lblサイト.TabIndex = 97
        Me.lblサイト.Text = "サイト :"
        Me.lblサイト.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt締日１
        '
        Me.txt締日１.AcceptsReturn = true
        Me.txt締日１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日１.HideSelection = false
        Me.txt締日１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日１.Location = New System.Drawing.Point(174, 255)
        Me.txt締日１.MaxLength = 2
        Me.txt締日１.Name = "txt締日１"
        Me.txt締日１.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt締日１.NnsDecimal = 0
        Me.txt締日１.NnsDefault = ""
        Me.txt締日１.NnsErrValue = false
        Me.txt締日１.NnsExitCheck = true
        Me.txt締日１.NnsFormat = "#0"
        Me.txt締日１.NnsMaxByte = 2
        Me.txt締日１.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日１.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt締日１.NnsMsg = "入力は 0-99 です。"
        Me.txt締日１.NnsNextFocus = false
        Me.txt締日１.NnsOnlyChar = ""
        Me.txt締日１.NnsSelAll = true
        Me.txt締日１.Nnsﾏｲﾅｽ = false
        Me.txt締日１.Size = New System.Drawing.Size(100, 22)
        Me.txt締日１.TabIndex = 94
        Me.txt締日１.Tag = "44"
        Me.txt締日１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl締日
        '
        Me.lbl締日.BackColor = System.Drawing.Color.Transparent
        Me.lbl締日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl締日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl締日.Location = New System.Drawing.Point(18, 255)
        Me.lbl締日.Name = "lbl締日"
        Me.lbl締日.Size = New System.Drawing.Size(160, 22)
        Me.lbl締日.TabIndex = 95
        Me.lbl締日.Text = "締日 :"
        Me.lbl締日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt限度額
        '
        Me.txt限度額.AcceptsReturn = true
        Me.txt限度額.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt限度額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt限度額.HideSelection = false
        Me.txt限度額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt限度額.Location = New System.Drawing.Point(174, 169)
        Me.txt限度額.MaxLength = 10
        Me.txt限度額.Name = "txt限度額"
        Me.txt限度額.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt限度額.NnsDecimal = 0
        Me.txt限度額.NnsDefault = ""
        Me.txt限度額.NnsErrValue = false
        Me.txt限度額.NnsExitCheck = true
        Me.txt限度額.NnsFormat = "#,##0"
        Me.txt限度額.NnsMaxByte = 8
        Me.txt限度額.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt限度額.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt限度額.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt限度額.NnsMsg = "入力は 0-99999999 です。"
        Me.txt限度額.NnsNextFocus = false
        Me.txt限度額.NnsOnlyChar = ""
        Me.txt限度額.NnsSelAll = true
        Me.txt限度額.Nnsﾏｲﾅｽ = false
        Me.txt限度額.Size = New System.Drawing.Size(100, 22)
        Me.txt限度額.TabIndex = 92
        Me.txt限度額.Tag = "43"
        Me.txt限度額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl限度額
        '
        Me.lbl限度額.BackColor = System.Drawing.Color.Transparent
        Me.lbl限度額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl限度額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl限度額.Location = New System.Drawing.Point(8, 169)
        Me.lbl限度額.Name = "lbl限度額"
        Me.lbl限度額.Size = New System.Drawing.Size(160, 22)
        Me.lbl限度額.TabIndex = 93
        Me.lbl限度額.Text = "限度額 :"
        Me.lbl限度額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt得意先
        '
        Me.txt得意先.AcceptsReturn = true
        Me.txt得意先.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt得意先.HideSelection = false
        Me.txt得意先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt得意先.Location = New System.Drawing.Point(174, 136)
        Me.txt得意先.MaxLength = 2
        Me.txt得意先.Name = "txt得意先"
        Me.txt得意先.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt得意先.NnsDecimal = 0
        Me.txt得意先.NnsDefault = ""
        Me.txt得意先.NnsErrValue = false
        Me.txt得意先.NnsExitCheck = true
        Me.txt得意先.NnsFormat = ""
        Me.txt得意先.NnsMaxByte = 2
        Me.txt得意先.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt得意先.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt得意先.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt得意先.NnsMsg = "入力は 0-99 です。"
        Me.txt得意先.NnsNextFocus = false
        Me.txt得意先.NnsOnlyChar = ""
        Me.txt得意先.NnsSelAll = true
        Me.txt得意先.Nnsﾏｲﾅｽ = false
        Me.txt得意先.Size = New System.Drawing.Size(100, 22)
        Me.txt得意先.TabIndex = 90
        Me.txt得意先.Tag = "42"
        Me.txt得意先.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl得意先
        '
        Me.lbl得意先.BackColor = System.Drawing.Color.Transparent
        Me.lbl得意先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先.Location = New System.Drawing.Point(8, 136)
        Me.lbl得意先.Name = "lbl得意先"
        Me.lbl得意先.Size = New System.Drawing.Size(160, 22)
        Me.lbl得意先.TabIndex = 91
        Me.lbl得意先.Text = "得意先区分 :"
        Me.lbl得意先.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt売掛親コード
        '
        Me.txt売掛親コード.AcceptsReturn = true
        Me.txt売掛親コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt売掛親コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売掛親コード.HideSelection = false
        Me.txt売掛親コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売掛親コード.Location = New System.Drawing.Point(174, 102)
        Me.txt売掛親コード.MaxLength = 10
        Me.txt売掛親コード.Name = "txt売掛親コード"
        Me.txt売掛親コード.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt売掛親コード.NnsDecimal = 0
        Me.txt売掛親コード.NnsDefault = ""
        Me.txt売掛親コード.NnsErrValue = false
        Me.txt売掛親コード.NnsExitCheck = true
        Me.txt売掛親コード.NnsFormat = ""
        Me.txt売掛親コード.NnsMaxByte = 10
        Me.txt売掛親コード.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt売掛親コード.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売掛親コード.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt売掛親コード.NnsMsg = "入力は 0-9999999999 です。"
        Me.txt売掛親コード.NnsNextFocus = false
        Me.txt売掛親コード.NnsOnlyChar = ""
        Me.txt売掛親コード.NnsSelAll = true
        Me.txt売掛親コード.Nnsﾏｲﾅｽ = false
        Me.txt売掛親コード.Size = New System.Drawing.Size(100, 22)
        Me.txt売掛親コード.TabIndex = 88
        Me.txt売掛親コード.Tag = "41"
        Me.txt売掛親コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl売掛親コード
        '
        Me.lbl売掛親コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl売掛親コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛親コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛親コード.Location = New System.Drawing.Point(8, 102)
        Me.lbl売掛親コード.Name = "lbl売掛親コード"
        Me.lbl売掛親コード.Size = New System.Drawing.Size(160, 22)
        Me.lbl売掛親コード.TabIndex = 89
        Me.lbl売掛親コード.Text = "売掛親コード :"
        Me.lbl売掛親コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk売掛
        '
        Me.chk売掛.AutoSize = true
        Me.chk売掛.Location = New System.Drawing.Point(85, 76)
        Me.chk売掛.Name = "chk売掛"
        Me.chk売掛.Size = New System.Drawing.Size(97, 19)
        Me.chk売掛.TabIndex = 87
        Me.chk売掛.Tag = "40"
        Me.chk売掛.Text = "売掛しない"
        Me.chk売掛.UseVisualStyleBackColor = true
        '
        'txt顧客名売掛
        '
        Me.txt顧客名売掛.AcceptsReturn = true
        Me.txt顧客名売掛.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名売掛.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.txt顧客名売掛.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名売掛.HideSelection = false
        Me.txt顧客名売掛.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名売掛.Location = New System.Drawing.Point(199, 18)
        Me.txt顧客名売掛.MaxLength = 40
        Me.txt顧客名売掛.Name = "txt顧客名売掛"
        Me.txt顧客名売掛.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt顧客名売掛.NnsDecimal = 0
        Me.txt顧客名売掛.NnsDefault = ""
        Me.txt顧客名売掛.NnsErrValue = false
        Me.txt顧客名売掛.NnsExitCheck = true
        Me.txt顧客名売掛.NnsFormat = ""
        Me.txt顧客名売掛.NnsMaxByte = 40
        Me.txt顧客名売掛.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名売掛.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名売掛.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt顧客名売掛.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名売掛.NnsNextFocus = true
        Me.txt顧客名売掛.NnsOnlyChar = ""
        Me.txt顧客名売掛.NnsSelAll = true
        Me.txt顧客名売掛.Nnsﾏｲﾅｽ = false
        Me.txt顧客名売掛.Size = New System.Drawing.Size(260, 22)
        Me.txt顧客名売掛.TabIndex = 0
        Me.txt顧客名売掛.TabStop = false
        Me.txt顧客名売掛.Tag = "39"
        '
        'lbl顧客名売掛
        '
        Me.lbl顧客名売掛.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名売掛.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名売掛.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名売掛.Location = New System.Drawing.Point(41, 17)
        Me.lbl顧客名売掛.Name = "lbl顧客名売掛"
        Me.lbl顧客名売掛.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客名売掛.TabIndex = 0
        Me.lbl顧客名売掛.Text = "顧客名 :"
        Me.lbl顧客名売掛.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabその他
        '
        Me.tabその他.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.tabその他.Controls.Add(Me.lblカード名)
        Me.tabその他.Controls.Add(Me.lbl紹介者名)
        Me.tabその他.Controls.Add(Me.lbl担当者名)
        Me.tabその他.Controls.Add(Me.lbl親番号名)
        Me.tabその他.Controls.Add(Me.txt担当者)
        Me.tabその他.Controls.Add(Me.lbl担当者)
        Me.tabその他.Controls.Add(Me.txt紹介者)
        Me.tabその他.Controls.Add(Me.txt親番号)
        Me.tabその他.Controls.Add(Me.lbl紹介者)
        Me.tabその他.Controls.Add(Me.lbl親番号)
        Me.tabその他.Controls.Add(Me.txtメールアドレス１)
        Me.tabその他.Controls.Add(Me.lblメールアドレス１)
        Me.tabその他.Controls.Add(Me.txtメールアドレス)
        Me.tabその他.Controls.Add(Me.lblメールアドレス)
        Me.tabその他.Controls.Add(Me.txtFAX番号)
        Me.tabその他.Controls.Add(Me.lblFAX番号)
        Me.tabその他.Controls.Add(Me.txt最終ポイント時間)
        Me.tabその他.Controls.Add(Me.lbl最終ポイント時間)
        Me.tabその他.Controls.Add(Me.txt顧客名その他)
        Me.tabその他.Controls.Add(Me.txt預りポイント)
        Me.tabその他.Controls.Add(Me.txt最終ﾎﾟｲﾝﾄ)
        Me.tabその他.Controls.Add(Me.txt最終ﾎﾟｲﾝﾄ更新日)
        Me.tabその他.Controls.Add(Me.txtご利用カード)
        Me.tabその他.Controls.Add(Me.txt売価区分)
        Me.tabその他.Controls.Add(Me.lbl預りポイント)
        Me.tabその他.Controls.Add(Me.lbl最終ﾎﾟｲﾝﾄ)
        Me.tabその他.Controls.Add(Me.lblご利用カード)
        Me.tabその他.Controls.Add(Me.lbl最終ポイント更新日)
        Me.tabその他.Controls.Add(Me.lbl売価区分)
        Me.tabその他.Controls.Add(Me.lbl顧客名その他)
        Me.tabその他.Location = New System.Drawing.Point(4, 28)
        Me.tabその他.Name = "tabその他"
        Me.tabその他.Padding = New System.Windows.Forms.Padding(3)
        Me.tabその他.Size = New System.Drawing.Size(1004, 399)
        Me.tabその他.TabIndex = 3
        Me.tabその他.Text = "その他"
        Me.tabその他.UseVisualStyleBackColor = true
        '
        'lblカード名
        '
        Me.lblカード名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lblカード名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカード名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカード名.Location = New System.Drawing.Point(206, 262)
        Me.lblカード名.Name = "lblカード名"
        Me.lblカード名.Size = New System.Drawing.Size(144, 20)
        Me.lblカード名.TabIndex = 58
        Me.lblカード名.Text = "カード名"
        Me.lblカード名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl紹介者名
        '
        Me.lbl紹介者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lbl紹介者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl紹介者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl紹介者名.Location = New System.Drawing.Point(723, 167)
        Me.lbl紹介者名.Name = "lbl紹介者名"
        Me.lbl紹介者名.Size = New System.Drawing.Size(144, 20)
        Me.lbl紹介者名.TabIndex = 107
        Me.lbl紹介者名.Text = "紹介者名"
        Me.lbl紹介者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl担当者名
        '
        Me.lbl担当者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lbl担当者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者名.Location = New System.Drawing.Point(666, 137)
        Me.lbl担当者名.Name = "lbl担当者名"
        Me.lbl担当者名.Size = New System.Drawing.Size(144, 20)
        Me.lbl担当者名.TabIndex = 106
        Me.lbl担当者名.Text = "担当者名"
        Me.lbl担当者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl親番号名
        '
        Me.lbl親番号名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lbl親番号名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl親番号名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl親番号名.Location = New System.Drawing.Point(723, 106)
        Me.lbl親番号名.Name = "lbl親番号名"
        Me.lbl親番号名.Size = New System.Drawing.Size(144, 20)
        Me.lbl親番号名.TabIndex = 105
        Me.lbl親番号名.Text = "親番号名"
        Me.lbl親番号名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt担当者
        '
        Me.txt担当者.AcceptsReturn = true
        Me.txt担当者.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者.HideSelection = false
        Me.txt担当者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt担当者.Location = New System.Drawing.Point(617, 135)
        Me.txt担当者.MaxLength = 5
        Me.txt担当者.Name = "txt担当者"
        Me.txt担当者.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt担当者.NnsDecimal = 0
        Me.txt担当者.NnsDefault = ""
        Me.txt担当者.NnsErrValue = false
        Me.txt担当者.NnsExitCheck = true
        Me.txt担当者.NnsFormat = "#0"
        Me.txt担当者.NnsMaxByte = 5
        Me.txt担当者.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt担当者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt担当者.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt担当者.NnsMsg = "入力は 0-99999 です。"
        Me.txt担当者.NnsNextFocus = false
        Me.txt担当者.NnsOnlyChar = ""
        Me.txt担当者.NnsSelAll = true
        Me.txt担当者.Nnsﾏｲﾅｽ = false
        Me.txt担当者.Size = New System.Drawing.Size(46, 22)
        Me.txt担当者.TabIndex = 103
        Me.txt担当者.Tag = "20"
        Me.txt担当者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者.Location = New System.Drawing.Point(462, 136)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(152, 22)
        Me.lbl担当者.TabIndex = 104
        Me.lbl担当者.Text = "担当者 :"
        Me.lbl担当者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt紹介者
        '
        Me.txt紹介者.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt紹介者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt紹介者.HideSelection = false
        Me.txt紹介者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt紹介者.Location = New System.Drawing.Point(617, 166)
        Me.txt紹介者.MaxLength = 14
        Me.txt紹介者.Name = "txt紹介者"
        Me.txt紹介者.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt紹介者.NnsDecimal = 0
        Me.txt紹介者.NnsDefault = ""
        Me.txt紹介者.NnsErrValue = false
        Me.txt紹介者.NnsExitCheck = true
        Me.txt紹介者.NnsFormat = "#0"
        Me.txt紹介者.NnsMaxByte = 14
        Me.txt紹介者.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt紹介者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt紹介者.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt紹介者.NnsMsg = "入力は 0-99999999999999 です。"
        Me.txt紹介者.NnsNextFocus = false
        Me.txt紹介者.NnsOnlyChar = ""
        Me.txt紹介者.NnsSelAll = true
        Me.txt紹介者.Nnsﾏｲﾅｽ = false
        Me.txt紹介者.Size = New System.Drawing.Size(103, 22)
        Me.txt紹介者.TabIndex = 102
        Me.txt紹介者.Tag = "22"
        Me.txt紹介者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt親番号
        '
        Me.txt親番号.AcceptsReturn = true
        Me.txt親番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt親番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt親番号.HideSelection = false
        Me.txt親番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt親番号.Location = New System.Drawing.Point(617, 104)
        Me.txt親番号.MaxLength = 14
        Me.txt親番号.Name = "txt親番号"
        Me.txt親番号.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txt親番号.NnsDecimal = 0
        Me.txt親番号.NnsDefault = ""
        Me.txt親番号.NnsErrValue = false
        Me.txt親番号.NnsExitCheck = true
        Me.txt親番号.NnsFormat = ""
        Me.txt親番号.NnsMaxByte = 14
        Me.txt親番号.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt親番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt親番号.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt親番号.NnsMsg = "入力は 0-99999999999999 です。"
        Me.txt親番号.NnsNextFocus = false
        Me.txt親番号.NnsOnlyChar = ""
        Me.txt親番号.NnsSelAll = true
        Me.txt親番号.Nnsﾏｲﾅｽ = false
        Me.txt親番号.Size = New System.Drawing.Size(103, 22)
        Me.txt親番号.TabIndex = 99
        Me.txt親番号.Tag = "18"
        Me.txt親番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl紹介者
        '
        Me.lbl紹介者.BackColor = System.Drawing.Color.Transparent
        Me.lbl紹介者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl紹介者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl紹介者.Location = New System.Drawing.Point(462, 167)
        Me.lbl紹介者.Name = "lbl紹介者"
        Me.lbl紹介者.Size = New System.Drawing.Size(152, 22)
        Me.lbl紹介者.TabIndex = 101
        Me.lbl紹介者.Text = "紹介者 :"
        Me.lbl紹介者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl親番号
        '
        Me.lbl親番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl親番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl親番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl親番号.Location = New System.Drawing.Point(462, 105)
        Me.lbl親番号.Name = "lbl親番号"
        Me.lbl親番号.Size = New System.Drawing.Size(152, 22)
        Me.lbl親番号.TabIndex = 100
        Me.lbl親番号.Text = "親番号 :"
        Me.lbl親番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメールアドレス１
        '
        Me.txtメールアドレス１.AcceptsReturn = true
        Me.txtメールアドレス１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメールアドレス１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメールアドレス１.HideSelection = false
        Me.txtメールアドレス１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス１.Location = New System.Drawing.Point(166, 227)
        Me.txtメールアドレス１.MaxLength = 50
        Me.txtメールアドレス１.Name = "txtメールアドレス１"
        Me.txtメールアドレス１.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txtメールアドレス１.NnsDecimal = 0
        Me.txtメールアドレス１.NnsDefault = ""
        Me.txtメールアドレス１.NnsErrValue = false
        Me.txtメールアドレス１.NnsExitCheck = true
        Me.txtメールアドレス１.NnsFormat = "\\#,##0.00"
        Me.txtメールアドレス１.NnsMaxByte = 50
        Me.txtメールアドレス１.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txtメールアドレス１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメールアドレス１.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtメールアドレス１.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txtメールアドレス１.NnsNextFocus = false
        Me.txtメールアドレス１.NnsOnlyChar = ""
        Me.txtメールアドレス１.NnsSelAll = true
        Me.txtメールアドレス１.Nnsﾏｲﾅｽ = false
        Me.txtメールアドレス１.Size = New System.Drawing.Size(410, 22)
        Me.txtメールアドレス１.TabIndex = 98
        Me.txtメールアドレス１.Tag = "13"
        '
        'lblメールアドレス１
        '
        Me.lblメールアドレス１.BackColor = System.Drawing.Color.Transparent
        Me.lblメールアドレス１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールアドレス１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールアドレス１.Location = New System.Drawing.Point(8, 228)
        Me.lblメールアドレス１.Name = "lblメールアドレス１"
        Me.lblメールアドレス１.Size = New System.Drawing.Size(152, 22)
        Me.lblメールアドレス１.TabIndex = 97
        Me.lblメールアドレス１.Text = "メールアドレス2 :"
        Me.lblメールアドレス１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメールアドレス
        '
        Me.txtメールアドレス.AcceptsReturn = true
        Me.txtメールアドレス.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメールアドレス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメールアドレス.HideSelection = false
        Me.txtメールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス.Location = New System.Drawing.Point(166, 199)
        Me.txtメールアドレス.MaxLength = 50
        Me.txtメールアドレス.Name = "txtメールアドレス"
        Me.txtメールアドレス.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txtメールアドレス.NnsDecimal = 0
        Me.txtメールアドレス.NnsDefault = ""
        Me.txtメールアドレス.NnsErrValue = false
        Me.txtメールアドレス.NnsExitCheck = true
        Me.txtメールアドレス.NnsFormat = "\\#,##0.00"
        Me.txtメールアドレス.NnsMaxByte = 50
        Me.txtメールアドレス.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txtメールアドレス.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメールアドレス.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtメールアドレス.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txtメールアドレス.NnsNextFocus = false
        Me.txtメールアドレス.NnsOnlyChar = ""
        Me.txtメールアドレス.NnsSelAll = true
        Me.txtメールアドレス.Nnsﾏｲﾅｽ = false
        Me.txtメールアドレス.Size = New System.Drawing.Size(410, 22)
        Me.txtメールアドレス.TabIndex = 96
        Me.txtメールアドレス.Tag = "12"
        '
        'lblメールアドレス
        '
        Me.lblメールアドレス.BackColor = System.Drawing.Color.Transparent
        Me.lblメールアドレス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールアドレス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールアドレス.Location = New System.Drawing.Point(8, 200)
        Me.lblメールアドレス.Name = "lblメールアドレス"
        Me.lblメールアドレス.Size = New System.Drawing.Size(152, 22)
        Me.lblメールアドレス.TabIndex = 95
        Me.lblメールアドレス.Text = "メールアドレス1 :"
        Me.lblメールアドレス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFAX番号
        '
        Me.txtFAX番号.AcceptsReturn = true
        Me.txtFAX番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtFAX番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFAX番号.HideSelection = false
        Me.txtFAX番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFAX番号.Location = New System.Drawing.Point(617, 73)
        Me.txtFAX番号.MaxLength = 15
        Me.txtFAX番号.Name = "txtFAX番号"
        Me.txtFAX番号.NnsCharMode = Global.NnsTextBox.NnsTextBox.CHAR_MODE.半角英数
        Me.txtFAX番号.NnsDecimal = 0
        Me.txtFAX番号.NnsDefault = ""
        Me.txtFAX番号.NnsErrValue = false
        Me.txtFAX番号.NnsExitCheck = true
        Me.txtFAX番号.NnsFormat = ""
        Me.txtFAX番号.NnsMaxByte = 15
        Me.txtFAX番号.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtFAX番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFAX番号.NnsMode = Global.NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtFAX番号.NnsMsg = "入力は 0-9999 です。"
        Me.txtFAX番号.NnsNextFocus = false
        Me.txtFAX番号.NnsOnlyChar = ""
        Me.txtFAX番号.NnsSelAll = true
        Me.txtFAX番号.Nnsﾏｲﾅｽ = false
        Me.txtFAX番号.Size = New System.Drawing.Size(120, 22)
        Me.txtFAX番号.TabIndex = 62
        Me.txtFAX番号.Tag = "10"
        '
        'lblFAX番号
        '
        Me.lblFAX番号.BackColor = System.Drawing.Color.Transparent
        Me.lblFAX番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFAX番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFAX番号.Location = New System.Drawing.Point(462, 74)
        Me.lblFAX番号.Name = "lblFAX番号"
        Me.lblFAX番号.Size = New System.Drawing.Size(152, 22)
        Me.lblFAX番号.TabIndex = 61
        Me.lblFAX番号.Text = "FAX番号 :"
        Me.lblFAX番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub
End Class
