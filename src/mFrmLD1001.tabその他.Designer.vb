Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'txt最終ポイント時間
        '
        Me.txt最終ポイント時間.AcceptsReturn = True
        Me.txt最終ポイント時間.AcceptsTab = True
        Me.txt最終ポイント時間.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終ポイント時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終ポイント時間.HideSelection = False
        Me.txt最終ポイント時間.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終ポイント時間.Location = New System.Drawing.Point(166, 166)
        Me.txt最終ポイント時間.MaxLength = 8
        Me.txt最終ポイント時間.Name = "txt最終ポイント時間"
        Me.txt最終ポイント時間.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt最終ポイント時間.NnsDecimal = 0
        Me.txt最終ポイント時間.NnsDefault = ""
        Me.txt最終ポイント時間.NnsErrValue = False
        Me.txt最終ポイント時間.NnsExitCheck = True
        Me.txt最終ポイント時間.NnsFormat = "00:00"
        Me.txt最終ポイント時間.NnsMaxByte = 8
        Me.txt最終ポイント時間.NnsMaxValue = CType(235959, Decimal)
        Me.txt最終ポイント時間.NnsMinValue = CType(0, Decimal)
        Me.txt最終ポイント時間.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TIME
        Me.txt最終ポイント時間.NnsMsg = "入力は時間です。"
        Me.txt最終ポイント時間.NnsNextFocus = False
        Me.txt最終ポイント時間.NnsOnlyChar = ""
        Me.txt最終ポイント時間.NnsSelAll = True
        Me.txt最終ポイント時間.Nnsﾏｲﾅｽ = False
        Me.txt最終ポイント時間.Size = New System.Drawing.Size(100, 22)
        Me.txt最終ポイント時間.TabIndex = 60
        Me.txt最終ポイント時間.Tag = "54"
        Me.txt最終ポイント時間.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt最終ポイント時間.Visible = False
        '
        'lbl最終ポイント時間
        '
        Me.lbl最終ポイント時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終ポイント時間.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終ポイント時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終ポイント時間.Location = New System.Drawing.Point(8, 165)
        Me.lbl最終ポイント時間.Name = "lbl最終ポイント時間"
        Me.lbl最終ポイント時間.Size = New System.Drawing.Size(152, 22)
        Me.lbl最終ポイント時間.TabIndex = 59
        Me.lbl最終ポイント時間.Text = "最終ﾎﾟｲﾝﾄ時間 :"
        Me.lbl最終ポイント時間.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終ポイント時間.Visible = False
        '
        'txt顧客名その他
        '
        Me.txt顧客名その他.AcceptsReturn = True
        Me.txt顧客名その他.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt顧客名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名その他.HideSelection = False
        Me.txt顧客名その他.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名その他.Location = New System.Drawing.Point(199, 18)
        Me.txt顧客名その他.MaxLength = 40
        Me.txt顧客名その他.Name = "txt顧客名その他"
        Me.txt顧客名その他.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt顧客名その他.NnsDecimal = 0
        Me.txt顧客名その他.NnsDefault = ""
        Me.txt顧客名その他.NnsErrValue = False
        Me.txt顧客名その他.NnsExitCheck = True
        Me.txt顧客名その他.NnsFormat = ""
        Me.txt顧客名その他.NnsMaxByte = 40
        Me.txt顧客名その他.NnsMaxValue = CType(0, Decimal)
        Me.txt顧客名その他.NnsMinValue = CType(0, Decimal)
        Me.txt顧客名その他.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.JPN
        Me.txt顧客名その他.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名その他.NnsNextFocus = True
        Me.txt顧客名その他.NnsOnlyChar = ""
        Me.txt顧客名その他.NnsSelAll = True
        Me.txt顧客名その他.Nnsﾏｲﾅｽ = False
        Me.txt顧客名その他.Size = New System.Drawing.Size(260, 22)
        Me.txt顧客名その他.TabIndex = 0
        Me.txt顧客名その他.TabStop = False
        Me.txt顧客名その他.Tag = "52"
        '
        'txt預りポイント
        '
        Me.txt預りポイント.AcceptsReturn = True
        Me.txt預りポイント.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt預りポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt預りポイント.HideSelection = False
        Me.txt預りポイント.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt預りポイント.Location = New System.Drawing.Point(166, 323)
        Me.txt預りポイント.MaxLength = 9
        Me.txt預りポイント.Name = "txt預りポイント"
        Me.txt預りポイント.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt預りポイント.NnsDecimal = 0
        Me.txt預りポイント.NnsDefault = ""
        Me.txt預りポイント.NnsErrValue = False
        Me.txt預りポイント.NnsExitCheck = True
        Me.txt預りポイント.NnsFormat = "#,##0"
        Me.txt預りポイント.NnsMaxByte = 9
        Me.txt預りポイント.NnsMaxValue = CType(999999999, Decimal)
        Me.txt預りポイント.NnsMinValue = CType(0, Decimal)
        Me.txt預りポイント.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INT
        Me.txt預りポイント.NnsMsg = "入力は 0-999999999 です。"
        Me.txt預りポイント.NnsNextFocus = False
        Me.txt預りポイント.NnsOnlyChar = ""
        Me.txt預りポイント.NnsSelAll = True
        Me.txt預りポイント.Nnsﾏｲﾅｽ = False
        Me.txt預りポイント.Size = New System.Drawing.Size(100, 22)
        Me.txt預りポイント.TabIndex = 54
        Me.txt預りポイント.Tag = "60"
        Me.txt預りポイント.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終ﾎﾟｲﾝﾄ
        '
        Me.txt最終ﾎﾟｲﾝﾄ.AcceptsReturn = True
        Me.txt最終ﾎﾟｲﾝﾄ.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終ﾎﾟｲﾝﾄ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終ﾎﾟｲﾝﾄ.HideSelection = False
        Me.txt最終ﾎﾟｲﾝﾄ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終ﾎﾟｲﾝﾄ.Location = New System.Drawing.Point(166, 136)
        Me.txt最終ﾎﾟｲﾝﾄ.MaxLength = 9
        Me.txt最終ﾎﾟｲﾝﾄ.Name = "txt最終ﾎﾟｲﾝﾄ"
        Me.txt最終ﾎﾟｲﾝﾄ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt最終ﾎﾟｲﾝﾄ.NnsDecimal = 0
        Me.txt最終ﾎﾟｲﾝﾄ.NnsDefault = ""
        Me.txt最終ﾎﾟｲﾝﾄ.NnsErrValue = False
        Me.txt最終ﾎﾟｲﾝﾄ.NnsExitCheck = True
        Me.txt最終ﾎﾟｲﾝﾄ.NnsFormat = "#,##0"
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMaxByte = 9
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMaxValue = CType(999999999, Decimal)
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMinValue = CType(0, Decimal)
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INT
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMsg = "入力は 0-999999999 です。"
        Me.txt最終ﾎﾟｲﾝﾄ.NnsNextFocus = False
        Me.txt最終ﾎﾟｲﾝﾄ.NnsOnlyChar = ""
        Me.txt最終ﾎﾟｲﾝﾄ.NnsSelAll = True
        Me.txt最終ﾎﾟｲﾝﾄ.Nnsﾏｲﾅｽ = False
        Me.txt最終ﾎﾟｲﾝﾄ.Size = New System.Drawing.Size(100, 22)
        Me.txt最終ﾎﾟｲﾝﾄ.TabIndex = 56
        Me.txt最終ﾎﾟｲﾝﾄ.Tag = "55"
        Me.txt最終ﾎﾟｲﾝﾄ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終ﾎﾟｲﾝﾄ更新日
        '
        Me.txt最終ﾎﾟｲﾝﾄ更新日.AcceptsReturn = True
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終ﾎﾟｲﾝﾄ更新日.HideSelection = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Location = New System.Drawing.Point(166, 105)
        Me.txt最終ﾎﾟｲﾝﾄ更新日.MaxLength = 10
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Name = "txt最終ﾎﾟｲﾝﾄ更新日"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsDecimal = 0
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsDefault = ""
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsErrValue = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsExitCheck = True
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsFormat = "0000/00/00"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMaxByte = 10
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMaxValue = CType(99999999, Decimal)
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMinValue = CType(0, Decimal)
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMsg = "入力は日付です。"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsNextFocus = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsOnlyChar = ""
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsSelAll = True
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Nnsﾏｲﾅｽ = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Size = New System.Drawing.Size(100, 22)
        Me.txt最終ﾎﾟｲﾝﾄ更新日.TabIndex = 55
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Tag = "54"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtご利用カード
        '
        Me.txtご利用カード.AcceptsReturn = True
        Me.txtご利用カード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtご利用カード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtご利用カード.HideSelection = False
        Me.txtご利用カード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtご利用カード.Location = New System.Drawing.Point(166, 260)
        Me.txtご利用カード.MaxLength = 3
        Me.txtご利用カード.Name = "txtご利用カード"
        Me.txtご利用カード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txtご利用カード.NnsDecimal = 0
        Me.txtご利用カード.NnsDefault = ""
        Me.txtご利用カード.NnsErrValue = False
        Me.txtご利用カード.NnsExitCheck = True
        Me.txtご利用カード.NnsFormat = ""
        Me.txtご利用カード.NnsMaxByte = 3
        Me.txtご利用カード.NnsMaxValue = CType(999, Decimal)
        Me.txtご利用カード.NnsMinValue = CType(0, Decimal)
        Me.txtご利用カード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INT
        Me.txtご利用カード.NnsMsg = "入力は 0-999 です。"
        Me.txtご利用カード.NnsNextFocus = False
        Me.txtご利用カード.NnsOnlyChar = ""
        Me.txtご利用カード.NnsSelAll = True
        Me.txtご利用カード.Nnsﾏｲﾅｽ = False
        Me.txtご利用カード.Size = New System.Drawing.Size(34, 22)
        Me.txtご利用カード.TabIndex = 58
        Me.txtご利用カード.Tag = "61"
        Me.txtご利用カード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt売価区分
        '
        Me.txt売価区分.AcceptsReturn = True
        Me.txt売価区分.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt売価区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売価区分.HideSelection = False
        Me.txt売価区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売価区分.Location = New System.Drawing.Point(166, 74)
        Me.txt売価区分.MaxLength = 1
        Me.txt売価区分.Name = "txt売価区分"
        Me.txt売価区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt売価区分.NnsDecimal = 0
        Me.txt売価区分.NnsDefault = ""
        Me.txt売価区分.NnsErrValue = False
        Me.txt売価区分.NnsExitCheck = True
        Me.txt売価区分.NnsFormat = ""
        Me.txt売価区分.NnsMaxByte = 1
        Me.txt売価区分.NnsMaxValue = CType(9, Decimal)
        Me.txt売価区分.NnsMinValue = CType(0, Decimal)
        Me.txt売価区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INT
        Me.txt売価区分.NnsMsg = "入力は 0-9 です。"
        Me.txt売価区分.NnsNextFocus = False
        Me.txt売価区分.NnsOnlyChar = ""
        Me.txt売価区分.NnsSelAll = True
        Me.txt売価区分.Nnsﾏｲﾅｽ = False
        Me.txt売価区分.Size = New System.Drawing.Size(100, 22)
        Me.txt売価区分.TabIndex = 54
        Me.txt売価区分.Tag = "53"
        Me.txt売価区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl預りポイント
        '
        Me.lbl預りポイント.BackColor = System.Drawing.Color.Transparent
        Me.lbl預りポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl預りポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl預りポイント.Location = New System.Drawing.Point(8, 322)
        Me.lbl預りポイント.Name = "lbl預りポイント"
        Me.lbl預りポイント.Size = New System.Drawing.Size(152, 22)
        Me.lbl預りポイント.TabIndex = 0
        Me.lbl預りポイント.Text = "お預りﾎﾟｲﾝﾄ :"
        Me.lbl預りポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl最終ﾎﾟｲﾝﾄ
        '
        Me.lbl最終ﾎﾟｲﾝﾄ.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終ﾎﾟｲﾝﾄ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終ﾎﾟｲﾝﾄ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終ﾎﾟｲﾝﾄ.Location = New System.Drawing.Point(8, 135)
        Me.lbl最終ﾎﾟｲﾝﾄ.Name = "lbl最終ﾎﾟｲﾝﾄ"
        Me.lbl最終ﾎﾟｲﾝﾄ.Size = New System.Drawing.Size(152, 22)
        Me.lbl最終ﾎﾟｲﾝﾄ.TabIndex = 0
        Me.lbl最終ﾎﾟｲﾝﾄ.Text = "最終ﾎﾟｲﾝﾄ :"
        Me.lbl最終ﾎﾟｲﾝﾄ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblご利用カード
        '
        Me.lblご利用カード.BackColor = System.Drawing.Color.Transparent
        Me.lblご利用カード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblご利用カード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblご利用カード.Location = New System.Drawing.Point(8, 259)
        Me.lblご利用カード.Name = "lblご利用カード"
        Me.lblご利用カード.Size = New System.Drawing.Size(152, 22)
        Me.lblご利用カード.TabIndex = 0
        Me.lblご利用カード.Text = "ご利用カード*:"
        Me.lblご利用カード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl最終ポイント更新日
        '
        Me.lbl最終ポイント更新日.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終ポイント更新日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終ポイント更新日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終ポイント更新日.Location = New System.Drawing.Point(8, 104)
        Me.lbl最終ポイント更新日.Name = "lbl最終ポイント更新日"
        Me.lbl最終ポイント更新日.Size = New System.Drawing.Size(152, 22)
        Me.lbl最終ポイント更新日.TabIndex = 0
        Me.lbl最終ポイント更新日.Text = "最終ﾎﾟｲﾝﾄ更新日 :"
        Me.lbl最終ポイント更新日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl売価区分
        '
        Me.lbl売価区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl売価区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売価区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売価区分.Location = New System.Drawing.Point(8, 73)
        Me.lbl売価区分.Name = "lbl売価区分"
        Me.lbl売価区分.Size = New System.Drawing.Size(152, 22)
        Me.lbl売価区分.TabIndex = 0
        Me.lbl売価区分.Text = "売価区分 :"
        Me.lbl売価区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名その他
        '
        Me.lbl顧客名その他.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名その他.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名その他.Location = New System.Drawing.Point(41, 17)
        Me.lbl顧客名その他.Name = "lbl顧客名その他"
        Me.lbl顧客名その他.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客名その他.TabIndex = 0
        Me.lbl顧客名その他.Text = "顧客名 :"
        Me.lbl顧客名その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmKey
        '
        Me.FrmKey.Controls.Add(Me.cmd検索)
        Me.FrmKey.Controls.Add(Me.lbl削除日)
        Me.FrmKey.Controls.Add(Me.lbl最終買上日)
        Me.FrmKey.Controls.Add(Me.lbl登録日)
        Me.FrmKey.Controls.Add(Me.txt削除日)
        Me.FrmKey.Controls.Add(Me.txt最終買上日)
        Me.FrmKey.Controls.Add(Me.txt登録日)
        Me.FrmKey.Controls.Add(Me.txt顧客コード)
        Me.FrmKey.Controls.Add(Me.lbl顧客コード)
        Me.FrmKey.Location = New System.Drawing.Point(0, 88)
        Me.FrmKey.Name = "FrmKey"
        Me.FrmKey.Size = New System.Drawing.Size(1012, 99)
        Me.FrmKey.TabIndex = 1
        Me.FrmKey.TabStop = False
        '
        'cmd検索
        '
        Me.cmd検索.BackColor = System.Drawing.Color.LightGray
        Me.cmd検索.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd検索.Location = New System.Drawing.Point(320, 26)
        Me.cmd検索.Name = "cmd検索"
        Me.cmd検索.Size = New System.Drawing.Size(76, 25)
        Me.cmd検索.TabIndex = 58
        Me.cmd検索.Text = "検索"
        Me.cmd検索.UseVisualStyleBackColor = False
        Me.cmd検索.Visible = False
        '
        'lbl削除日
        '
        Me.lbl削除日.BackColor = System.Drawing.Color.Red
        Me.lbl削除日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl削除日.ForeColor = System.Drawing.Color.White
        Me.lbl削除日.Location = New System.Drawing.Point(885, 28)
        Me.lbl削除日.Name = "lbl削除日"
        Me.lbl削除日.Size = New System.Drawing.Size(93, 22)
        Me.lbl削除日.TabIndex = 57
        Me.lbl削除日.Text = "削除日"
        Me.lbl削除日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl最終買上日
        '
        Me.lbl最終買上日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl最終買上日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上日.Location = New System.Drawing.Point(792, 28)
        Me.lbl最終買上日.Name = "lbl最終買上日"
        Me.lbl最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.lbl最終買上日.TabIndex = 56
        Me.lbl最終買上日.Text = "最終買上日"
        Me.lbl最終買上日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl登録日
        '
        Me.lbl登録日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl登録日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日.Location = New System.Drawing.Point(699, 28)
        Me.lbl登録日.Name = "lbl登録日"
        Me.lbl登録日.Size = New System.Drawing.Size(93, 22)
        Me.lbl登録日.TabIndex = 46
        Me.lbl登録日.Text = "登録日"
        Me.lbl登録日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt削除日
        '
        Me.txt削除日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt削除日.HideSelection = False
        Me.txt削除日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt削除日.Location = New System.Drawing.Point(885, 54)
        Me.txt削除日.Name = "txt削除日"
        Me.txt削除日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt削除日.NnsDecimal = 0
        Me.txt削除日.NnsDefault = ""
        Me.txt削除日.NnsErrValue = False
        Me.txt削除日.NnsExitCheck = True
        Me.txt削除日.NnsFormat = "0000/00/00"
        Me.txt削除日.NnsMaxByte = 8
        Me.txt削除日.NnsMaxValue = CType(99999999, Decimal)
        Me.txt削除日.NnsMinValue = CType(0, Decimal)
        Me.txt削除日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt削除日.NnsMsg = "入力は　日付 です。"
        Me.txt削除日.NnsNextFocus = True
        Me.txt削除日.NnsOnlyChar = ""
        Me.txt削除日.NnsSelAll = True
        Me.txt削除日.Nnsﾏｲﾅｽ = False
        Me.txt削除日.ReadOnly = True
        Me.txt削除日.Size = New System.Drawing.Size(93, 22)
        Me.txt削除日.TabIndex = 0
        Me.txt削除日.TabStop = False
        Me.txt削除日.Tag = "5"
        Me.txt削除日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終買上日
        '
        Me.txt最終買上日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終買上日.HideSelection = False
        Me.txt最終買上日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終買上日.Location = New System.Drawing.Point(792, 54)
        Me.txt最終買上日.Name = "txt最終買上日"
        Me.txt最終買上日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt最終買上日.NnsDecimal = 0
        Me.txt最終買上日.NnsDefault = ""
        Me.txt最終買上日.NnsErrValue = False
        Me.txt最終買上日.NnsExitCheck = True
        Me.txt最終買上日.NnsFormat = "0000/00/00"
        Me.txt最終買上日.NnsMaxByte = 8
        Me.txt最終買上日.NnsMaxValue = CType(99999999, Decimal)
        Me.txt最終買上日.NnsMinValue = CType(0, Decimal)
        Me.txt最終買上日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt最終買上日.NnsMsg = "入力は　日付 です。"
        Me.txt最終買上日.NnsNextFocus = True
        Me.txt最終買上日.NnsOnlyChar = ""
        Me.txt最終買上日.NnsSelAll = True
        Me.txt最終買上日.Nnsﾏｲﾅｽ = False
        Me.txt最終買上日.ReadOnly = True
        Me.txt最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.txt最終買上日.TabIndex = 0
        Me.txt最終買上日.TabStop = False
        Me.txt最終買上日.Tag = "4"
        Me.txt最終買上日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt登録日
        '
        Me.txt登録日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日.HideSelection = False
        Me.txt登録日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt登録日.Location = New System.Drawing.Point(699, 54)
        Me.txt登録日.Name = "txt登録日"
        Me.txt登録日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt登録日.NnsDecimal = 0
        Me.txt登録日.NnsDefault = ""
        Me.txt登録日.NnsErrValue = False
        Me.txt登録日.NnsExitCheck = True
        Me.txt登録日.NnsFormat = "0000/00/00"
        Me.txt登録日.NnsMaxByte = 8
        Me.txt登録日.NnsMaxValue = CType(99999999, Decimal)
        Me.txt登録日.NnsMinValue = CType(0, Decimal)
        Me.txt登録日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt登録日.NnsMsg = "入力は　日付 です。"
        Me.txt登録日.NnsNextFocus = True
        Me.txt登録日.NnsOnlyChar = ""
        Me.txt登録日.NnsSelAll = True
        Me.txt登録日.Nnsﾏｲﾅｽ = False
        Me.txt登録日.ReadOnly = True
        Me.txt登録日.Size = New System.Drawing.Size(93, 22)
        Me.txt登録日.TabIndex = 0
        Me.txt登録日.TabStop = False
        Me.txt登録日.Tag = "3"
        Me.txt登録日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt顧客コード
        '
        Me.txt顧客コード.AcceptsReturn = True
        Me.txt顧客コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客コード.HideSelection = False
        Me.txt顧客コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客コード.Location = New System.Drawing.Point(178, 28)
        Me.txt顧客コード.MaxLength = 13
        Me.txt顧客コード.Name = "txt顧客コード"
        Me.txt顧客コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt顧客コード.NnsDecimal = 0
        Me.txt顧客コード.NnsDefault = ""
        Me.txt顧客コード.NnsErrValue = False
        Me.txt顧客コード.NnsExitCheck = True
        Me.txt顧客コード.NnsFormat = "#0"
        Me.txt顧客コード.NnsMaxByte = 13
        Me.txt顧客コード.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt顧客コード.NnsMinValue = CType(1, Decimal)
        Me.txt顧客コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INT
        Me.txt顧客コード.NnsMsg = "入力は 1-9999999999999 です。"
        Me.txt顧客コード.NnsNextFocus = True
        Me.txt顧客コード.NnsOnlyChar = ""
        Me.txt顧客コード.NnsSelAll = True
        Me.txt顧客コード.Nnsﾏｲﾅｽ = False
        Me.txt顧客コード.Size = New System.Drawing.Size(116, 22)
        Me.txt顧客コード.TabIndex = 2
        Me.txt顧客コード.Tag = "2"
        Me.txt顧客コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl顧客コード
        '
        Me.lbl顧客コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客コード.Location = New System.Drawing.Point(12, 28)
        Me.lbl顧客コード.Name = "lbl顧客コード"
        Me.lbl顧客コード.Size = New System.Drawing.Size(160, 22)
        Me.lbl顧客コード.TabIndex = 47
        Me.lbl顧客コード.Text = "顧客コード :"
        Me.lbl顧客コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(1, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(230, 32)
        Me.lbl処理区分.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(261, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 20)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "1：既婚 2：未婚"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(261, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 20)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "1：女性 2：男性"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NnsTextBox1
        '
        Me.NnsTextBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox1.HideSelection = False
        Me.NnsTextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox1.Location = New System.Drawing.Point(665, 235)
        Me.NnsTextBox1.MaxLength = 10
        Me.NnsTextBox1.Name = "NnsTextBox1"
        Me.NnsTextBox1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox1.NnsDecimal = 0
        Me.NnsTextBox1.NnsDefault = ""
        Me.NnsTextBox1.NnsErrValue = False
        Me.NnsTextBox1.NnsExitCheck = True
        Me.NnsTextBox1.NnsFormat = "0000/00/00"
        Me.NnsTextBox1.NnsMaxByte = 8
        Me.NnsTextBox1.NnsMaxValue = CType(99999999, Decimal)
        Me.NnsTextBox1.NnsMinValue = CType(0, Decimal)
        Me.NnsTextBox1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox1.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox1.NnsNextFocus = True
        Me.NnsTextBox1.NnsOnlyChar = ""
        Me.NnsTextBox1.NnsSelAll = True
        Me.NnsTextBox1.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox1.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox1.TabIndex = 72
        Me.NnsTextBox1.Tag = "59"
        Me.NnsTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(507, 234)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 22)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "自由区分－６ :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox2
        '
        Me.NnsTextBox2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox2.HideSelection = False
        Me.NnsTextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox2.Location = New System.Drawing.Point(665, 199)
        Me.NnsTextBox2.MaxLength = 10
        Me.NnsTextBox2.Name = "NnsTextBox2"
        Me.NnsTextBox2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox2.NnsDecimal = 0
        Me.NnsTextBox2.NnsDefault = ""
        Me.NnsTextBox2.NnsErrValue = False
        Me.NnsTextBox2.NnsExitCheck = True
        Me.NnsTextBox2.NnsFormat = "0000/00/00"
        Me.NnsTextBox2.NnsMaxByte = 8
        Me.NnsTextBox2.NnsMaxValue = CType(99999999, Decimal)
        Me.NnsTextBox2.NnsMinValue = CType(0, Decimal)
        Me.NnsTextBox2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox2.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox2.NnsNextFocus = True
        Me.NnsTextBox2.NnsOnlyChar = ""
        Me.NnsTextBox2.NnsSelAll = True
        Me.NnsTextBox2.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox2.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox2.TabIndex = 70
        Me.NnsTextBox2.Tag = "59"
        Me.NnsTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(507, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 22)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "自由区分－５ :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox3
        '
        Me.NnsTextBox3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox3.HideSelection = False
        Me.NnsTextBox3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox3.Location = New System.Drawing.Point(665, 169)
        Me.NnsTextBox3.MaxLength = 10
        Me.NnsTextBox3.Name = "NnsTextBox3"
        Me.NnsTextBox3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox3.NnsDecimal = 0
        Me.NnsTextBox3.NnsDefault = ""
        Me.NnsTextBox3.NnsErrValue = False
        Me.NnsTextBox3.NnsExitCheck = True
        Me.NnsTextBox3.NnsFormat = "0000/00/00"
        Me.NnsTextBox3.NnsMaxByte = 8
        Me.NnsTextBox3.NnsMaxValue = CType(99999999, Decimal)
        Me.NnsTextBox3.NnsMinValue = CType(0, Decimal)
        Me.NnsTextBox3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox3.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox3.NnsNextFocus = True
        Me.NnsTextBox3.NnsOnlyChar = ""
        Me.NnsTextBox3.NnsSelAll = True
        Me.NnsTextBox3.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox3.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox3.TabIndex = 68
        Me.NnsTextBox3.Tag = "59"
        Me.NnsTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(507, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 22)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "自由区分－４ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox4
        '
        Me.NnsTextBox4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox4.HideSelection = False
        Me.NnsTextBox4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox4.Location = New System.Drawing.Point(665, 138)
        Me.NnsTextBox4.MaxLength = 10
        Me.NnsTextBox4.Name = "NnsTextBox4"
        Me.NnsTextBox4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox4.NnsDecimal = 0
        Me.NnsTextBox4.NnsDefault = ""
        Me.NnsTextBox4.NnsErrValue = False
        Me.NnsTextBox4.NnsExitCheck = True
        Me.NnsTextBox4.NnsFormat = "0000/00/00"
        Me.NnsTextBox4.NnsMaxByte = 8
        Me.NnsTextBox4.NnsMaxValue = CType(99999999, Decimal)
        Me.NnsTextBox4.NnsMinValue = CType(0, Decimal)
        Me.NnsTextBox4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox4.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox4.NnsNextFocus = True
        Me.NnsTextBox4.NnsOnlyChar = ""
        Me.NnsTextBox4.NnsSelAll = True
        Me.NnsTextBox4.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox4.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox4.TabIndex = 66
        Me.NnsTextBox4.Tag = "59"
        Me.NnsTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(507, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 22)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "自由区分－３ :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox5
        '
        Me.NnsTextBox5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox5.HideSelection = False
        Me.NnsTextBox5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox5.Location = New System.Drawing.Point(665, 104)
        Me.NnsTextBox5.MaxLength = 10
        Me.NnsTextBox5.Name = "NnsTextBox5"
        Me.NnsTextBox5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox5.NnsDecimal = 0
        Me.NnsTextBox5.NnsDefault = ""
        Me.NnsTextBox5.NnsErrValue = False
        Me.NnsTextBox5.NnsExitCheck = True
        Me.NnsTextBox5.NnsFormat = "0000/00/00"
        Me.NnsTextBox5.NnsMaxByte = 8
        Me.NnsTextBox5.NnsMaxValue = CType(99999999, Decimal)
        Me.NnsTextBox5.NnsMinValue = CType(0, Decimal)
        Me.NnsTextBox5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox5.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox5.NnsNextFocus = True
        Me.NnsTextBox5.NnsOnlyChar = ""
        Me.NnsTextBox5.NnsSelAll = True
        Me.NnsTextBox5.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox5.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox5.TabIndex = 64
        Me.NnsTextBox5.Tag = "59"
        Me.NnsTextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(507, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 22)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "自由区分－２ :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox6
        '
        Me.NnsTextBox6.AcceptsReturn = True
        Me.NnsTextBox6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NnsTextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox6.HideSelection = False
        Me.NnsTextBox6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.NnsTextBox6.Location = New System.Drawing.Point(199, 18)
        Me.NnsTextBox6.MaxLength = 40
        Me.NnsTextBox6.Name = "NnsTextBox6"
        Me.NnsTextBox6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox6.NnsDecimal = 0
        Me.NnsTextBox6.NnsDefault = ""
        Me.NnsTextBox6.NnsErrValue = False
        Me.NnsTextBox6.NnsExitCheck = True
        Me.NnsTextBox6.NnsFormat = ""
        Me.NnsTextBox6.NnsMaxByte = 40
        Me.NnsTextBox6.NnsMaxValue = CType(0, Decimal)
        Me.NnsTextBox6.NnsMinValue = CType(0, Decimal)
        Me.NnsTextBox6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.JPN
        Me.NnsTextBox6.NnsMsg = "入力は全角20文字以内です。"
        Me.NnsTextBox6.NnsNextFocus = True
        Me.NnsTextBox6.NnsOnlyChar = ""
        Me.NnsTextBox6.NnsSelAll = True
        Me.NnsTextBox6.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox6.Size = New System.Drawing.Size(260, 22)
        Me.NnsTextBox6.TabIndex = 0
        Me.NnsTextBox6.TabStop = False
        Me.NnsTextBox6.Tag = "52"
        '
        'NnsTextBox7
        '
        Me.NnsTextBox7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox7.HideSelection = False
        Me.NnsTextBox7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox7.Location = New System.Drawing.Point(665, 72)
        Me.NnsTextBox7.MaxLength = 10
        Me.NnsTextBox7.Name = "NnsTextBox7"
        Me.NnsTextBox7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox7.NnsDecimal = 0
        Me.NnsTextBox7.NnsDefault = ""
        Me.NnsTextBox7.NnsErrValue = False
        Me.NnsTextBox7.NnsExitCheck = True
        Me.NnsTextBox7.NnsFormat = "0000/00/00"
        Me.NnsTextBox7.NnsMaxByte = 8

    End Sub

End Class
