Partial Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txt有効日
        '
        Me.txt有効日.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt有効日.NnsDecimal = 0
        Me.txt有効日.NnsDefault = ""
        Me.txt有効日.NnsErrValue = False
        Me.txt有効日.NnsExitCheck = True
        Me.txt有効日.NnsFormat = "0000/00/00"
        Me.txt有効日.NnsMaxByte = 10
        Me.txt有効日.NnsMaxValue = CType(99999999, Decimal)
        Me.txt有効日.NnsMinValue = CType(0, Decimal)
        Me.txt有効日.NnsMode = CType(2, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt有効日.NnsMsg = "入力は日付です。"
        Me.txt有効日.NnsNextFocus = False
        Me.txt有効日.NnsOnlyChar = ""
        Me.txt有効日.NnsSelAll = True
        Me.txt有効日.Nnsﾏｲﾅｽ = False
        Me.txt有効日.Size = New System.Drawing.Size(103, 22)
        Me.txt有効日.TabIndex = 96
        Me.txt有効日.Tag = "59"
        Me.txt有効日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl有効日
        '
        Me.lbl有効日.BackColor = System.Drawing.Color.Transparent
        Me.lbl有効日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl有効日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl有効日.Location = New System.Drawing.Point(564, 60)
        Me.lbl有効日.Name = "lbl有効日"
        Me.lbl有効日.Size = New System.Drawing.Size(120, 22)
        Me.lbl有効日.TabIndex = 95
        Me.lbl有効日.Text = "有効日 :"
        Me.lbl有効日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl加入店名
        '
        Me.lbl加入店名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl加入店名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店名.Location = New System.Drawing.Point(778, 9)
        Me.lbl加入店名.Name = "lbl加入店名"
        Me.lbl加入店名.Size = New System.Drawing.Size(144, 20)
        Me.lbl加入店名.TabIndex = 90
        Me.lbl加入店名.Text = "加入店名"
        Me.lbl加入店名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkメール送付
        '
        Me.chkメール送付.AutoSize = True
        Me.chkメール送付.Location = New System.Drawing.Point(704, 348)
        Me.chkメール送付.Name = "chkメール送付"
        Me.chkメール送付.Size = New System.Drawing.Size(134, 19)
        Me.chkメール送付.TabIndex = 88
        Me.chkメール送付.Tag = "25"
        Me.chkメール送付.Text = "メール送付しない"
        Me.chkメール送付.UseVisualStyleBackColor = True
        '
        'chk買上履歴集計
        '
        Me.chk買上履歴集計.AutoSize = True
        Me.chk買上履歴集計.Location = New System.Drawing.Point(704, 328)
        Me.chk買上履歴集計.Name = "chk買上履歴集計"
        Me.chk買上履歴集計.Size = New System.Drawing.Size(161, 19)
        Me.chk買上履歴集計.TabIndex = 86
        Me.chk買上履歴集計.Tag = "23"
        Me.chk買上履歴集計.Text = "買上履歴集計しない"
        Me.chk買上履歴集計.UseVisualStyleBackColor = True
        '
        'lbl住所３
        '
        Me.lbl住所３.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所３.Location = New System.Drawing.Point(278, 224)
        Me.lbl住所３.Name = "lbl住所３"
        Me.lbl住所３.Size = New System.Drawing.Size(120, 22)
        Me.lbl住所３.TabIndex = 85
        Me.lbl住所３.Text = "住所－３ :"
        Me.lbl住所３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt住所３
        '
        Me.txt住所３.AcceptsReturn = True
        Me.txt住所３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所３.HideSelection = False
        Me.txt住所３.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所３.Location = New System.Drawing.Point(400, 224)
        Me.txt住所３.MaxLength = 50
        Me.txt住所３.Name = "txt住所３"
        Me.txt住所３.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt住所３.NnsDecimal = 0
        Me.txt住所３.NnsDefault = ""
        Me.txt住所３.NnsErrValue = False
        Me.txt住所３.NnsExitCheck = True
        Me.txt住所３.NnsFormat = ""
        Me.txt住所３.NnsMaxByte = 50
        Me.txt住所３.NnsMaxValue = CType(2, Decimal)
        Me.txt住所３.NnsMinValue = CType(0, Decimal)
        Me.txt住所３.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt住所３.NnsMsg = ""
        Me.txt住所３.NnsNextFocus = False
        Me.txt住所３.NnsOnlyChar = ""
        Me.txt住所３.NnsSelAll = True
        Me.txt住所３.Nnsﾏｲﾅｽ = False
        Me.txt住所３.Size = New System.Drawing.Size(408, 22)
        Me.txt住所３.TabIndex = 84
        Me.txt住所３.Tag = "17"
        Me.txt住所３.Text = "12345678901234567890123456789012345678901234567890"
        '
        'lbl住所２
        '
        Me.lbl住所２.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所２.Location = New System.Drawing.Point(278, 195)
        Me.lbl住所２.Name = "lbl住所２"
        Me.lbl住所２.Size = New System.Drawing.Size(120, 22)
        Me.lbl住所２.TabIndex = 83
        Me.lbl住所２.Text = "住所－２ :"
        Me.lbl住所２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt入会日
        '
        Me.txt入会日.AcceptsReturn = True
        Me.txt入会日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt入会日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt入会日.HideSelection = False
        Me.txt入会日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt入会日.Location = New System.Drawing.Point(728, 32)
        Me.txt入会日.MaxLength = 10
        Me.txt入会日.Name = "txt入会日"
        Me.txt入会日.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt入会日.NnsDecimal = 0
        Me.txt入会日.NnsDefault = ""
        Me.txt入会日.NnsErrValue = False
        Me.txt入会日.NnsExitCheck = True
        Me.txt入会日.NnsFormat = "0000/00/00"
        Me.txt入会日.NnsMaxByte = 10
        Me.txt入会日.NnsMaxValue = CType(99999999, Decimal)
        Me.txt入会日.NnsMinValue = CType(0, Decimal)
        Me.txt入会日.NnsMode = CType(2, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt入会日.NnsMsg = "入力は日付です。"
        Me.txt入会日.NnsNextFocus = False
        Me.txt入会日.NnsOnlyChar = ""
        Me.txt入会日.NnsSelAll = True
        Me.txt入会日.Nnsﾏｲﾅｽ = False
        Me.txt入会日.Size = New System.Drawing.Size(103, 22)
        Me.txt入会日.TabIndex = 19
        Me.txt入会日.Tag = "21"
        Me.txt入会日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt加入店
        '
        Me.txt加入店.AcceptsReturn = True
        Me.txt加入店.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt加入店.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt加入店.HideSelection = False
        Me.txt加入店.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt加入店.Location = New System.Drawing.Point(727, 10)
        Me.txt加入店.MaxLength = 5
        Me.txt加入店.Name = "txt加入店"
        Me.txt加入店.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt加入店.NnsDecimal = 0
        Me.txt加入店.NnsDefault = ""
        Me.txt加入店.NnsErrValue = False
        Me.txt加入店.NnsExitCheck = True
        Me.txt加入店.NnsFormat = "#0"
        Me.txt加入店.NnsMaxByte = 5
        Me.txt加入店.NnsMaxValue = CType(99999, Decimal)
        Me.txt加入店.NnsMinValue = CType(0, Decimal)
        Me.txt加入店.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt加入店.NnsMsg = "入力は 0-99999 です。"
        Me.txt加入店.NnsNextFocus = False
        Me.txt加入店.NnsOnlyChar = ""
        Me.txt加入店.NnsSelAll = True
        Me.txt加入店.Nnsﾏｲﾅｽ = False
        Me.txt加入店.Size = New System.Drawing.Size(46, 22)
        Me.txt加入店.TabIndex = 17
        Me.txt加入店.Tag = "19"
        Me.txt加入店.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt住所２
        '
        Me.txt住所２.AcceptsReturn = True
        Me.txt住所２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所２.HideSelection = False
        Me.txt住所２.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所２.Location = New System.Drawing.Point(404, 196)
        Me.txt住所２.MaxLength = 50
        Me.txt住所２.Name = "txt住所２"
        Me.txt住所２.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt住所２.NnsDecimal = 0
        Me.txt住所２.NnsDefault = ""
        Me.txt住所２.NnsErrValue = False
        Me.txt住所２.NnsExitCheck = True
        Me.txt住所２.NnsFormat = ""
        Me.txt住所２.NnsMaxByte = 50
        Me.txt住所２.NnsMaxValue = CType(2, Decimal)
        Me.txt住所２.NnsMinValue = CType(0, Decimal)
        Me.txt住所２.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt住所２.NnsMsg = ""
        Me.txt住所２.NnsNextFocus = False
        Me.txt住所２.NnsOnlyChar = ""
        Me.txt住所２.NnsSelAll = True
        Me.txt住所２.Nnsﾏｲﾅｽ = False
        Me.txt住所２.Size = New System.Drawing.Size(408, 22)
        Me.txt住所２.TabIndex = 11
        Me.txt住所２.Tag = "16"
        '
        'txt住所１
        '
        Me.txt住所１.AcceptsReturn = True
        Me.txt住所１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.HideSelection = False
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所１.Location = New System.Drawing.Point(404, 168)
        Me.txt住所１.MaxLength = 50
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt住所１.NnsDecimal = 0
        Me.txt住所１.NnsDefault = ""
        Me.txt住所１.NnsErrValue = False
        Me.txt住所１.NnsExitCheck = True
        Me.txt住所１.NnsFormat = ""
        Me.txt住所１.NnsMaxByte = 50
        Me.txt住所１.NnsMaxValue = CType(2, Decimal)
        Me.txt住所１.NnsMinValue = CType(0, Decimal)
        Me.txt住所１.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt住所１.NnsMsg = ""
        Me.txt住所１.NnsNextFocus = False
        Me.txt住所１.NnsOnlyChar = ""
        Me.txt住所１.NnsSelAll = True
        Me.txt住所１.Nnsﾏｲﾅｽ = False
        Me.txt住所１.Size = New System.Drawing.Size(408, 22)
        Me.txt住所１.TabIndex = 10
        Me.txt住所１.Tag = "15"
        '
        'txt郵便番号
        '
        Me.txt郵便番号.AcceptsReturn = True
        Me.txt郵便番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便番号.HideSelection = False
        Me.txt郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便番号.Location = New System.Drawing.Point(148, 220)
        Me.txt郵便番号.MaxLength = 7
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt郵便番号.NnsDecimal = 0
        Me.txt郵便番号.NnsDefault = ""
        Me.txt郵便番号.NnsErrValue = False
        Me.txt郵便番号.NnsExitCheck = True
        Me.txt郵便番号.NnsFormat = ""
        Me.txt郵便番号.NnsMaxByte = 8
        Me.txt郵便番号.NnsMaxValue = CType(9999999, Decimal)
        Me.txt郵便番号.NnsMinValue = CType(0, Decimal)
        Me.txt郵便番号.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt郵便番号.NnsMsg = ""
        Me.txt郵便番号.NnsNextFocus = False
        Me.txt郵便番号.NnsOnlyChar = "1234567890"
        Me.txt郵便番号.NnsSelAll = True
        Me.txt郵便番号.Nnsﾏｲﾅｽ = False
        Me.txt郵便番号.Size = New System.Drawing.Size(120, 22)
        Me.txt郵便番号.TabIndex = 0
        Me.txt郵便番号.TabStop = False
        Me.txt郵便番号.Tag = "14"
        Me.txt郵便番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt携帯番号
        '
        Me.txt携帯番号.AcceptsReturn = True
        Me.txt携帯番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt携帯番号.HideSelection = False
        Me.txt携帯番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt携帯番号.Location = New System.Drawing.Point(148, 192)
        Me.txt携帯番号.MaxLength = 15
        Me.txt携帯番号.Name = "txt携帯番号"
        Me.txt携帯番号.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt携帯番号.NnsDecimal = 0
        Me.txt携帯番号.NnsDefault = ""
        Me.txt携帯番号.NnsErrValue = False
        Me.txt携帯番号.NnsExitCheck = True
        Me.txt携帯番号.NnsFormat = ""
        Me.txt携帯番号.NnsMaxByte = 15
        Me.txt携帯番号.NnsMaxValue = CType(999999999, Decimal)
        Me.txt携帯番号.NnsMinValue = CType(0, Decimal)
        Me.txt携帯番号.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt携帯番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt携帯番号.NnsNextFocus = False
        Me.txt携帯番号.NnsOnlyChar = ""
        Me.txt携帯番号.NnsSelAll = True
        Me.txt携帯番号.Nnsﾏｲﾅｽ = False
        Me.txt携帯番号.Size = New System.Drawing.Size(120, 22)
        Me.txt携帯番号.TabIndex = 8
        Me.txt携帯番号.Tag = "11"
        '
        'txt電話番号
        '
        Me.txt電話番号.AcceptsReturn = True
        Me.txt電話番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt電話番号.HideSelection = False
        Me.txt電話番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt電話番号.Location = New System.Drawing.Point(148, 168)
        Me.txt電話番号.MaxLength = 15
        Me.txt電話番号.Name = "txt電話番号"
        Me.txt電話番号.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt電話番号.NnsDecimal = 0
        Me.txt電話番号.NnsDefault = ""
        Me.txt電話番号.NnsErrValue = False
        Me.txt電話番号.NnsExitCheck = True
        Me.txt電話番号.NnsFormat = ""
        Me.txt電話番号.NnsMaxByte = 15
        Me.txt電話番号.NnsMaxValue = CType(9999, Decimal)
        Me.txt電話番号.NnsMinValue = CType(0, Decimal)
        Me.txt電話番号.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt電話番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt電話番号.NnsNextFocus = False
        Me.txt電話番号.NnsOnlyChar = ""
        Me.txt電話番号.NnsSelAll = True
        Me.txt電話番号.Nnsﾏｲﾅｽ = False
        Me.txt電話番号.Size = New System.Drawing.Size(120, 22)
        Me.txt電話番号.TabIndex = 6
        Me.txt電話番号.Tag = "9"
        '
        'txtカナ名
        '
        Me.txtカナ名.AcceptsReturn = True
        Me.txtカナ名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtカナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカナ名.HideSelection = False
        Me.txtカナ名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtカナ名.Location = New System.Drawing.Point(141, 65)
        Me.txtカナ名.MaxLength = 20
        Me.txtカナ名.Name = "txtカナ名"
        Me.txtカナ名.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtカナ名.NnsDecimal = 0
        Me.txtカナ名.NnsDefault = ""
        Me.txtカナ名.NnsErrValue = False
        Me.txtカナ名.NnsExitCheck = True
        Me.txtカナ名.NnsFormat = ""
        Me.txtカナ名.NnsMaxByte = 20
        Me.txtカナ名.NnsMaxValue = CType(0, Decimal)
        Me.txtカナ名.NnsMinValue = CType(0, Decimal)
        Me.txtカナ名.NnsMode = CType(3, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txtカナ名.NnsMsg = "入力は半角20文字以内です。"
        Me.txtカナ名.NnsNextFocus = False
        Me.txtカナ名.NnsOnlyChar = ""
        Me.txtカナ名.NnsSelAll = True
        Me.txtカナ名.Nnsﾏｲﾅｽ = False
        Me.txtカナ名.Size = New System.Drawing.Size(183, 22)
        Me.txtカナ名.TabIndex = 5
        Me.txtカナ名.Tag = "8"
        '
        'txt顧客名
        '
        Me.txt顧客名.AcceptsReturn = True
        Me.txt顧客名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名.HideSelection = False
        Me.txt顧客名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名.Location = New System.Drawing.Point(140, 36)
        Me.txt顧客名.MaxLength = 30
        Me.txt顧客名.Name = "txt顧客名"
        Me.txt顧客名.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 30
        Me.txt顧客名.NnsMaxValue = CType(0, Decimal)
        Me.txt顧客名.NnsMinValue = CType(0, Decimal)
        Me.txt顧客名.NnsMode = CType(5, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt顧客名.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名.NnsNextFocus = False
        Me.txt顧客名.NnsOnlyChar = ""
        Me.txt顧客名.NnsSelAll = True
        Me.txt顧客名.Nnsﾏｲﾅｽ = False
        Me.txt顧客名.Size = New System.Drawing.Size(248, 22)
        Me.txt顧客名.TabIndex = 4
        Me.txt顧客名.Tag = "7"
        '
        'txt履歴コード
        '
        Me.txt履歴コード.AcceptsReturn = True
        Me.txt履歴コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt履歴コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt履歴コード.HideSelection = False
        Me.txt履歴コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt履歴コード.Location = New System.Drawing.Point(141, 9)
        Me.txt履歴コード.MaxLength = 10
        Me.txt履歴コード.Name = "txt履歴コード"
        Me.txt履歴コード.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt履歴コード.NnsDecimal = 0
        Me.txt履歴コード.NnsDefault = ""
        Me.txt履歴コード.NnsErrValue = False
        Me.txt履歴コード.NnsExitCheck = True
        Me.txt履歴コード.NnsFormat = ""
        Me.txt履歴コード.NnsMaxByte = 10
        Me.txt履歴コード.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt履歴コード.NnsMinValue = CType(0, Decimal)
        Me.txt履歴コード.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt履歴コード.NnsMsg = "入力は 1-9999999999 です。"
        Me.txt履歴コード.NnsNextFocus = False
        Me.txt履歴コード.NnsOnlyChar = ""
        Me.txt履歴コード.NnsSelAll = True
        Me.txt履歴コード.Nnsﾏｲﾅｽ = False
        Me.txt履歴コード.Size = New System.Drawing.Size(120, 22)
        Me.txt履歴コード.TabIndex = 3
        Me.txt履歴コード.Tag = "6"
        Me.txt履歴コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl入会日
        '
        Me.lbl入会日.BackColor = System.Drawing.Color.Transparent
        Me.lbl入会日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入会日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入会日.Location = New System.Drawing.Point(562, 36)
        Me.lbl入会日.Name = "lbl入会日"
        Me.lbl入会日.Size = New System.Drawing.Size(120, 22)
        Me.lbl入会日.TabIndex = 18
        Me.lbl入会日.Text = "入会日 :"
        Me.lbl入会日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl加入店
        '
        Me.lbl加入店.BackColor = System.Drawing.Color.Transparent
        Me.lbl加入店.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店.Location = New System.Drawing.Point(560, 8)
        Me.lbl加入店.Name = "lbl加入店"
        Me.lbl加入店.Size = New System.Drawing.Size(120, 22)
        Me.lbl加入店.TabIndex = 16
        Me.lbl加入店.Text = "加入店 :"
        Me.lbl加入店.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl郵便番号
        '
        Me.lbl郵便番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便番号.Location = New System.Drawing.Point(14, 220)
        Me.lbl郵便番号.Name = "lbl郵便番号"
        Me.lbl郵便番号.Size = New System.Drawing.Size(120, 22)
        Me.lbl郵便番号.TabIndex = 12
        Me.lbl郵便番号.Text = "郵便番号 :"
        Me.lbl郵便番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl住所１
        '
        Me.lbl住所１.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所１.Location = New System.Drawing.Point(278, 168)
        Me.lbl住所１.Name = "lbl住所１"
        Me.lbl住所１.Size = New System.Drawing.Size(120, 22)
        Me.lbl住所１.TabIndex = 10
        Me.lbl住所１.Text = "住所－１ :"
        Me.lbl住所１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl携帯番号
        '
        Me.lbl携帯番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl携帯番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl携帯番号.Location = New System.Drawing.Point(16, 192)
        Me.lbl携帯番号.Name = "lbl携帯番号"
        Me.lbl携帯番号.Size = New System.Drawing.Size(120, 22)
        Me.lbl携帯番号.TabIndex = 6
        Me.lbl携帯番号.Text = "携帯番号 :"
        Me.lbl携帯番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl電話番号
        '
        Me.lbl電話番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl電話番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl電話番号.Location = New System.Drawing.Point(16, 168)
        Me.lbl電話番号.Name = "lbl電話番号"
        Me.lbl電話番号.Size = New System.Drawing.Size(120, 22)
        Me.lbl電話番号.TabIndex = 4
        Me.lbl電話番号.Text = "電話番号 :"
        Me.lbl電話番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカナ名
        '
        Me.lblカナ名.BackColor = System.Drawing.Color.Transparent
        Me.lblカナ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカナ名.Location = New System.Drawing.Point(7, 68)
        Me.lblカナ名.Name = "lblカナ名"
        Me.lblカナ名.Size = New System.Drawing.Size(120, 22)
        Me.lblカナ名.TabIndex = 1
        Me.lblカナ名.Text = "カナ名 :"
        Me.lblカナ名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名
        '
        Me.lbl顧客名.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名.Location = New System.Drawing.Point(7, 40)
        Me.lbl顧客名.Name = "lbl顧客名"
        Me.lbl顧客名.Size = New System.Drawing.Size(120, 22)
        Me.lbl顧客名.TabIndex = 2
        Me.lbl顧客名.Text = "顧客名 :"
        Me.lbl顧客名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl履歴コード
        '
        Me.lbl履歴コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl履歴コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴コード.Location = New System.Drawing.Point(7, 13)
        Me.lbl履歴コード.Name = "lbl履歴コード"
        Me.lbl履歴コード.Size = New System.Drawing.Size(120, 22)
        Me.lbl履歴コード.TabIndex = 3
        Me.lbl履歴コード.Text = "履歴コード :"
        Me.lbl履歴コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab属性
        '
        Me.tab属性.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tab属性.Controls.Add(Me.txtSIZE5)
        Me.tab属性.Controls.Add(Me.lblSIZE5)
        Me.tab属性.Controls.Add(Me.txtSIZE4)
        Me.tab属性.Controls.Add(Me.lblSIZE4)
        Me.tab属性.Controls.Add(Me.txtSIZE3)
        Me.tab属性.Controls.Add(Me.lblSIZE3)
        Me.tab属性.Controls.Add(Me.txtSIZE2)
        Me.tab属性.Controls.Add(Me.lblSIZE2)
        Me.tab属性.Controls.Add(Me.txtSIZE1)
        Me.tab属性.Controls.Add(Me.lblSIZE1)
        Me.tab属性.Controls.Add(Me.txtUTANTO)
        Me.tab属性.Controls.Add(Me.lblUTANTO)
        Me.tab属性.Controls.Add(Me.txtRYOSYU)
        Me.tab属性.Controls.Add(Me.lblRYOSYU)
        Me.tab属性.Controls.Add(Me.txtPARKING)
        Me.tab属性.Controls.Add(Me.lblPARKING)
        Me.tab属性.Controls.Add(Me.txtポイントランク)
        Me.tab属性.Controls.Add(Me.lblポイントランク)
        Me.tab属性.Controls.Add(Me.lbl職業名)
        Me.tab属性.Controls.Add(Me.txt職業)
        Me.tab属性.Controls.Add(Me.lbl職業)
        Me.tab属性.Controls.Add(Me.lbl自由名６)
        Me.tab属性.Controls.Add(Me.lbl自由名５)
        Me.tab属性.Controls.Add(Me.lbl自由名４)
        Me.tab属性.Controls.Add(Me.lbl自由名３)
        Me.tab属性.Controls.Add(Me.lbl自由名２)
        Me.tab属性.Controls.Add(Me.lbl自由名１)
        Me.tab属性.Controls.Add(Me.lbl地区名)
        Me.tab属性.Controls.Add(Me.lbl結婚コメント)
        Me.tab属性.Controls.Add(Me.txt自由６)
        Me.tab属性.Controls.Add(Me.lbl自由６)
        Me.tab属性.Controls.Add(Me.txt自由５)
        Me.tab属性.Controls.Add(Me.lbl自由５)
        Me.tab属性.Controls.Add(Me.txt自由４)
        Me.tab属性.Controls.Add(Me.lbl自由４)
        Me.tab属性.Controls.Add(Me.txt自由３)
        Me.tab属性.Controls.Add(Me.lbl自由３)
        Me.tab属性.Controls.Add(Me.txt自由２)
        Me.tab属性.Controls.Add(Me.lbl自由２)
        Me.tab属性.Controls.Add(Me.txt顧客名属性)
        Me.tab属性.Controls.Add(Me.txt自由１)
        Me.tab属性.Controls.Add(Me.txtランク)
        Me.tab属性.Controls.Add(Me.txt地区)
        Me.tab属性.Controls.Add(Me.txt結婚)
        Me.tab属性.Controls.Add(Me.lbl自由１)
        Me.tab属性.Controls.Add(Me.lblランク)
        Me.tab属性.Controls.Add(Me.lbl地区)
        Me.tab属性.Controls.Add(Me.lbl結婚)
        Me.tab属性.Controls.Add(Me.lbl顧客名属性)
        Me.tab属性.Location = New System.Drawing.Point(4, 28)
        Me.tab属性.Name = "tab属性"
        Me.tab属性.Padding = New System.Windows.Forms.Padding(3)
        Me.tab属性.Size = New System.Drawing.Size(1004, 399)
        Me.tab属性.TabIndex = 1
        Me.tab属性.Text = "属性"
        Me.tab属性.UseVisualStyleBackColor = True
        '
        'txtSIZE5
        '
        Me.txtSIZE5.AcceptsReturn = True
        Me.txtSIZE5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtSIZE5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZE5.HideSelection = False
        Me.txtSIZE5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSIZE5.Location = New System.Drawing.Point(674, 313)
        Me.txtSIZE5.MaxLength = 5
        Me.txtSIZE5.Name = "txtSIZE5"
        Me.txtSIZE5.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtSIZE5.NnsDecimal = 0
        Me.txtSIZE5.NnsDefault = ""
        Me.txtSIZE5.NnsErrValue = False
        Me.txtSIZE5.NnsExitCheck = True
        Me.txtSIZE5.NnsFormat = "0"
        Me.txtSIZE5.NnsMaxByte = 5
        Me.txtSIZE5.NnsMaxValue = CType(99999, Decimal)
        Me.txtSIZE5.NnsMinValue = CType(0, Decimal)
        Me.txtSIZE5.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txtSIZE5.NnsMsg = ""
        Me.txtSIZE5.NnsNextFocus = False
        Me.txtSIZE5.NnsOnlyChar = ""
        Me.txtSIZE5.NnsSelAll = True
        Me.txtSIZE5.Nnsﾏｲﾅｽ = False
        Me.txtSIZE5.Size = New System.Drawing.Size(50, 22)
        Me.txtSIZE5.TabIndex = 118
        Me.txtSIZE5.Tag = "74"
        Me.txtSIZE5.Text = "12345"
        '
        'lblSIZE5
        '
        Me.lblSIZE5.BackColor = System.Drawing.Color.Transparent
        Me.lblSIZE5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSIZE5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIZE5.Location = New System.Drawing.Point(516, 312)
        Me.lblSIZE5.Name = "lblSIZE5"
        Me.lblSIZE5.Size = New System.Drawing.Size(152, 22)
        Me.lblSIZE5.TabIndex = 119
        Me.lblSIZE5.Text = "シューズ :"
        Me.lblSIZE5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIZE4
        '
        Me.txtSIZE4.AcceptsReturn = True
        Me.txtSIZE4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtSIZE4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZE4.HideSelection = False
        Me.txtSIZE4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSIZE4.Location = New System.Drawing.Point(674, 285)
        Me.txtSIZE4.MaxLength = 5
        Me.txtSIZE4.Name = "txtSIZE4"
        Me.txtSIZE4.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtSIZE4.NnsDecimal = 0
        Me.txtSIZE4.NnsDefault = ""
        Me.txtSIZE4.NnsErrValue = False
        Me.txtSIZE4.NnsExitCheck = True
        Me.txtSIZE4.NnsFormat = "0"
        Me.txtSIZE4.NnsMaxByte = 5
        Me.txtSIZE4.NnsMaxValue = CType(99999, Decimal)
        Me.txtSIZE4.NnsMinValue = CType(0, Decimal)
        Me.txtSIZE4.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txtSIZE4.NnsMsg = ""
        Me.txtSIZE4.NnsNextFocus = False
        Me.txtSIZE4.NnsOnlyChar = ""
        Me.txtSIZE4.NnsSelAll = True
        Me.txtSIZE4.Nnsﾏｲﾅｽ = False
        Me.txtSIZE4.Size = New System.Drawing.Size(50, 22)
        Me.txtSIZE4.TabIndex = 116
        Me.txtSIZE4.Tag = "73"
        Me.txtSIZE4.Text = "12345"
        '
        'lblSIZE4
        '
        Me.lblSIZE4.BackColor = System.Drawing.Color.Transparent
        Me.lblSIZE4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSIZE4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIZE4.Location = New System.Drawing.Point(516, 284)
        Me.lblSIZE4.Name = "lblSIZE4"
        Me.lblSIZE4.Size = New System.Drawing.Size(152, 22)
        Me.lblSIZE4.TabIndex = 117
        Me.lblSIZE4.Text = "スカート :"
        Me.lblSIZE4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIZE3
        '
        Me.txtSIZE3.AcceptsReturn = True
        Me.txtSIZE3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtSIZE3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZE3.HideSelection = False
        Me.txtSIZE3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSIZE3.Location = New System.Drawing.Point(674, 257)
        Me.txtSIZE3.MaxLength = 5
        Me.txtSIZE3.Name = "txtSIZE3"
        Me.txtSIZE3.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtSIZE3.NnsDecimal = 0
        Me.txtSIZE3.NnsDefault = ""
        Me.txtSIZE3.NnsErrValue = False
        Me.txtSIZE3.NnsExitCheck = True
        Me.txtSIZE3.NnsFormat = "0"
        Me.txtSIZE3.NnsMaxByte = 5
        Me.txtSIZE3.NnsMaxValue = CType(99999, Decimal)
        Me.txtSIZE3.NnsMinValue = CType(0, Decimal)
        Me.txtSIZE3.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txtSIZE3.NnsMsg = ""
        Me.txtSIZE3.NnsNextFocus = False
        Me.txtSIZE3.NnsOnlyChar = ""
        Me.txtSIZE3.NnsSelAll = True
        Me.txtSIZE3.Nnsﾏｲﾅｽ = False
        Me.txtSIZE3.Size = New System.Drawing.Size(50, 22)
        Me.txtSIZE3.TabIndex = 114
        Me.txtSIZE3.Tag = "72"
        Me.txtSIZE3.Text = "12345"
        '
        'lblSIZE3
        '
        Me.lblSIZE3.BackColor = System.Drawing.Color.Transparent
        Me.lblSIZE3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSIZE3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIZE3.Location = New System.Drawing.Point(516, 256)
        Me.lblSIZE3.Name = "lblSIZE3"
        Me.lblSIZE3.Size = New System.Drawing.Size(152, 22)
        Me.lblSIZE3.TabIndex = 115
        Me.lblSIZE3.Text = "パンツ :"
        Me.lblSIZE3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIZE2
        '
        Me.txtSIZE2.AcceptsReturn = True
        Me.txtSIZE2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtSIZE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZE2.HideSelection = False
        Me.txtSIZE2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSIZE2.Location = New System.Drawing.Point(674, 229)
        Me.txtSIZE2.MaxLength = 5
        Me.txtSIZE2.Name = "txtSIZE2"
        Me.txtSIZE2.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtSIZE2.NnsDecimal = 0
        Me.txtSIZE2.NnsDefault = ""
        Me.txtSIZE2.NnsErrValue = False
        Me.txtSIZE2.NnsExitCheck = True
        Me.txtSIZE2.NnsFormat = "0"
        Me.txtSIZE2.NnsMaxByte = 5
        Me.txtSIZE2.NnsMaxValue = CType(99999, Decimal)
        Me.txtSIZE2.NnsMinValue = CType(0, Decimal)
        Me.txtSIZE2.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txtSIZE2.NnsMsg = ""
        Me.txtSIZE2.NnsNextFocus = False
        Me.txtSIZE2.NnsOnlyChar = ""
        Me.txtSIZE2.NnsSelAll = True
        Me.txtSIZE2.Nnsﾏｲﾅｽ = False
        Me.txtSIZE2.Size = New System.Drawing.Size(50, 22)
        Me.txtSIZE2.TabIndex = 112
        Me.txtSIZE2.Tag = "71"
        Me.txtSIZE2.Text = "12345"
        '
        'lblSIZE2
        '
        Me.lblSIZE2.BackColor = System.Drawing.Color.Transparent
        Me.lblSIZE2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSIZE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIZE2.Location = New System.Drawing.Point(516, 228)
        Me.lblSIZE2.Name = "lblSIZE2"
        Me.lblSIZE2.Size = New System.Drawing.Size(152, 22)
        Me.lblSIZE2.TabIndex = 113
        Me.lblSIZE2.Text = "シャツ :"
        Me.lblSIZE2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIZE1
        '
        Me.txtSIZE1.AcceptsReturn = True
        Me.txtSIZE1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtSIZE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZE1.HideSelection = False
        Me.txtSIZE1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSIZE1.Location = New System.Drawing.Point(674, 201)
        Me.txtSIZE1.MaxLength = 5
        Me.txtSIZE1.Name = "txtSIZE1"
        Me.txtSIZE1.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtSIZE1.NnsDecimal = 0
        Me.txtSIZE1.NnsDefault = ""
        Me.txtSIZE1.NnsErrValue = False
        Me.txtSIZE1.NnsExitCheck = True
        Me.txtSIZE1.NnsFormat = "0"
        Me.txtSIZE1.NnsMaxByte = 5
        Me.txtSIZE1.NnsMaxValue = CType(99999, Decimal)
        Me.txtSIZE1.NnsMinValue = CType(0, Decimal)
        Me.txtSIZE1.NnsMode = CType(0, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txtSIZE1.NnsMsg = ""
        Me.txtSIZE1.NnsNextFocus = False
        Me.txtSIZE1.NnsOnlyChar = ""
        Me.txtSIZE1.NnsSelAll = True
        Me.txtSIZE1.Nnsﾏｲﾅｽ = False
        Me.txtSIZE1.Size = New System.Drawing.Size(50, 22)
        Me.txtSIZE1.TabIndex = 110
        Me.txtSIZE1.Tag = "70"
        Me.txtSIZE1.Text = "12345"
        '
        'lblSIZE1
        '
        Me.lblSIZE1.BackColor = System.Drawing.Color.Transparent
        Me.lblSIZE1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSIZE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIZE1.Location = New System.Drawing.Point(516, 200)
        Me.lblSIZE1.Name = "lblSIZE1"
        Me.lblSIZE1.Size = New System.Drawing.Size(152, 22)
        Me.lblSIZE1.TabIndex = 111
        Me.lblSIZE1.Text = "ジャケット :"
        Me.lblSIZE1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUTANTO
        '
        Me.txtUTANTO.AcceptsReturn = True
        Me.txtUTANTO.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtUTANTO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUTANTO.HideSelection = False
        Me.txtUTANTO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtUTANTO.Location = New System.Drawing.Point(234, 257)
        Me.txtUTANTO.MaxLength = 5
        Me.txtUTANTO.Name = "txtUTANTO"
        Me.txtUTANTO.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txtUTANTO.NnsDecimal = 0
        Me.txtUTANTO.NnsDefault = ""
        Me.txtUTANTO.NnsErrValue = False
        Me.txtUTANTO.NnsExitCheck = True
        Me.txtUTANTO.NnsFormat = "0"
        Me.txtUTANTO.NnsMaxByte = 5
    End Sub


End Class
