Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'txtUTANTO
        '
        Me.txtUTANTO.NnsMaxValue = CType(99999, Decimal)
        Me.txtUTANTO.NnsMinValue = CType(0, Decimal)
        Me.txtUTANTO.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtUTANTO.NnsMsg = ""
        Me.txtUTANTO.NnsNextFocus = False
        Me.txtUTANTO.NnsOnlyChar = ""
        Me.txtUTANTO.NnsSelAll = True
        Me.txtUTANTO.Nnsﾏｲﾅｽ = False
        Me.txtUTANTO.Size = New System.Drawing.Size(50, 22)
        Me.txtUTANTO.TabIndex = 108
        Me.txtUTANTO.Tag = "77"
        Me.txtUTANTO.Text = "12345"
        Me.txtUTANTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUTANTO
        '
        Me.lblUTANTO.BackColor = System.Drawing.Color.Transparent
        Me.lblUTANTO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUTANTO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUTANTO.Location = New System.Drawing.Point(76, 256)
        Me.lblUTANTO.Name = "lblUTANTO"
        Me.lblUTANTO.Size = New System.Drawing.Size(152, 22)
        Me.lblUTANTO.TabIndex = 109
        Me.lblUTANTO.Text = "最終販売者 :"
        Me.lblUTANTO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRYOSYU
        '
        Me.txtRYOSYU.AcceptsReturn = True
        Me.txtRYOSYU.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRYOSYU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRYOSYU.HideSelection = False
        Me.txtRYOSYU.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRYOSYU.Location = New System.Drawing.Point(234, 225)
        Me.txtRYOSYU.MaxLength = 1
        Me.txtRYOSYU.Name = "txtRYOSYU"
        Me.txtRYOSYU.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtRYOSYU.NnsDecimal = 0
        Me.txtRYOSYU.NnsDefault = ""
        Me.txtRYOSYU.NnsErrValue = False
        Me.txtRYOSYU.NnsExitCheck = True
        Me.txtRYOSYU.NnsFormat = "0"
        Me.txtRYOSYU.NnsMaxByte = 1
        Me.txtRYOSYU.NnsMaxValue = CType(9, Decimal)
        Me.txtRYOSYU.NnsMinValue = CType(0, Decimal)
        Me.txtRYOSYU.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtRYOSYU.NnsMsg = ""
        Me.txtRYOSYU.NnsNextFocus = False
        Me.txtRYOSYU.NnsOnlyChar = ""
        Me.txtRYOSYU.NnsSelAll = True
        Me.txtRYOSYU.Nnsﾏｲﾅｽ = False
        Me.txtRYOSYU.Size = New System.Drawing.Size(21, 22)
        Me.txtRYOSYU.TabIndex = 106
        Me.txtRYOSYU.Tag = "76"
        Me.txtRYOSYU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRYOSYU
        '
        Me.lblRYOSYU.BackColor = System.Drawing.Color.Transparent
        Me.lblRYOSYU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRYOSYU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRYOSYU.Location = New System.Drawing.Point(76, 224)
        Me.lblRYOSYU.Name = "lblRYOSYU"
        Me.lblRYOSYU.Size = New System.Drawing.Size(152, 22)
        Me.lblRYOSYU.TabIndex = 107
        Me.lblRYOSYU.Text = "領収書区分 :"
        Me.lblRYOSYU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPARKING
        '
        Me.txtPARKING.AcceptsReturn = True
        Me.txtPARKING.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtPARKING.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPARKING.HideSelection = False
        Me.txtPARKING.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPARKING.Location = New System.Drawing.Point(234, 197)
        Me.txtPARKING.MaxLength = 1
        Me.txtPARKING.Name = "txtPARKING"
        Me.txtPARKING.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtPARKING.NnsDecimal = 0
        Me.txtPARKING.NnsDefault = ""
        Me.txtPARKING.NnsErrValue = False
        Me.txtPARKING.NnsExitCheck = True
        Me.txtPARKING.NnsFormat = "0"
        Me.txtPARKING.NnsMaxByte = 1
        Me.txtPARKING.NnsMaxValue = CType(9, Decimal)
        Me.txtPARKING.NnsMinValue = CType(0, Decimal)
        Me.txtPARKING.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtPARKING.NnsMsg = ""
        Me.txtPARKING.NnsNextFocus = False
        Me.txtPARKING.NnsOnlyChar = ""
        Me.txtPARKING.NnsSelAll = True
        Me.txtPARKING.Nnsﾏｲﾅｽ = False
        Me.txtPARKING.Size = New System.Drawing.Size(21, 22)
        Me.txtPARKING.TabIndex = 104
        Me.txtPARKING.Tag = "75"
        Me.txtPARKING.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPARKING
        '
        Me.lblPARKING.BackColor = System.Drawing.Color.Transparent
        Me.lblPARKING.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPARKING.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPARKING.Location = New System.Drawing.Point(76, 196)
        Me.lblPARKING.Name = "lblPARKING"
        Me.lblPARKING.Size = New System.Drawing.Size(152, 22)
        Me.lblPARKING.TabIndex = 105
        Me.lblPARKING.Text = "駐車場区分 :"
        Me.lblPARKING.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtポイントランク
        '
        Me.txtポイントランク.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtポイントランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtポイントランク.HideSelection = False
        Me.txtポイントランク.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtポイントランク.Location = New System.Drawing.Point(232, 148)
        Me.txtポイントランク.MaxLength = 2
        Me.txtポイントランク.Name = "txtポイントランク"
        Me.txtポイントランク.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtポイントランク.NnsDecimal = 0
        Me.txtポイントランク.NnsDefault = ""
        Me.txtポイントランク.NnsErrValue = False
        Me.txtポイントランク.NnsExitCheck = True
        Me.txtポイントランク.NnsFormat = "#0"
        Me.txtポイントランク.NnsMaxByte = 2
        Me.txtポイントランク.NnsMaxValue = CType(99, Decimal)
        Me.txtポイントランク.NnsMinValue = CType(0, Decimal)
        Me.txtポイントランク.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtポイントランク.NnsMsg = "入力は 0-99 です。"
        Me.txtポイントランク.NnsNextFocus = False
        Me.txtポイントランク.NnsOnlyChar = ""
        Me.txtポイントランク.NnsSelAll = True
        Me.txtポイントランク.Nnsﾏｲﾅｽ = False
        Me.txtポイントランク.Size = New System.Drawing.Size(80, 22)
        Me.txtポイントランク.TabIndex = 102
        Me.txtポイントランク.Tag = "32"
        Me.txtポイントランク.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtポイントランク.Visible = False
        '
        'lblポイントランク
        '
        Me.lblポイントランク.BackColor = System.Drawing.Color.Transparent
        Me.lblポイントランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイントランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイントランク.Location = New System.Drawing.Point(74, 150)
        Me.lblポイントランク.Name = "lblポイントランク"
        Me.lblポイントランク.Size = New System.Drawing.Size(152, 22)
        Me.lblポイントランク.TabIndex = 103
        Me.lblポイントランク.Text = "ポイントランク :"
        Me.lblポイントランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblポイントランク.Visible = False
        '
        'lbl職業名
        '
        Me.lbl職業名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl職業名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業名.Location = New System.Drawing.Point(316, 72)
        Me.lbl職業名.Name = "lbl職業名"
        Me.lbl職業名.Size = New System.Drawing.Size(144, 20)
        Me.lbl職業名.TabIndex = 101
        Me.lbl職業名.Text = "職業名"
        Me.lbl職業名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl職業名.Visible = False
        '
        'txt職業
        '
        Me.txt職業.AcceptsReturn = True
        Me.txt職業.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt職業.HideSelection = False
        Me.txt職業.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt職業.Location = New System.Drawing.Point(231, 71)
        Me.txt職業.MaxLength = 4
        Me.txt職業.Name = "txt職業"
        Me.txt職業.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt職業.NnsDecimal = 0
        Me.txt職業.NnsDefault = ""
        Me.txt職業.NnsErrValue = False
        Me.txt職業.NnsExitCheck = True
        Me.txt職業.NnsFormat = "#0"
        Me.txt職業.NnsMaxByte = 4
        Me.txt職業.NnsMaxValue = CType(9999, Decimal)
        Me.txt職業.NnsMinValue = CType(0, Decimal)
        Me.txt職業.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt職業.NnsMsg = "入力は 0-9999 です。"
        Me.txt職業.NnsNextFocus = False
        Me.txt職業.NnsOnlyChar = ""
        Me.txt職業.NnsSelAll = True
        Me.txt職業.Nnsﾏｲﾅｽ = False
        Me.txt職業.Size = New System.Drawing.Size(80, 22)
        Me.txt職業.TabIndex = 100
        Me.txt職業.Tag = "30"
        Me.txt職業.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl職業
        '
        Me.lbl職業.BackColor = System.Drawing.Color.Transparent
        Me.lbl職業.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業.Location = New System.Drawing.Point(73, 71)
        Me.lbl職業.Name = "lbl職業"
        Me.lbl職業.Size = New System.Drawing.Size(152, 22)
        Me.lbl職業.TabIndex = 99
        Me.lbl職業.Text = "職業 :"
        Me.lbl職業.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由名６
        '
        Me.lbl自由名６.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名６.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名６.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名６.Location = New System.Drawing.Point(772, 152)
        Me.lbl自由名６.Name = "lbl自由名６"
        Me.lbl自由名６.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名６.TabIndex = 98
        Me.lbl自由名６.Text = "自由名６"
        Me.lbl自由名６.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名５
        '
        Me.lbl自由名５.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名５.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名５.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名５.Location = New System.Drawing.Point(772, 128)
        Me.lbl自由名５.Name = "lbl自由名５"
        Me.lbl自由名５.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名５.TabIndex = 97
        Me.lbl自由名５.Text = "自由名５"
        Me.lbl自由名５.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名４
        '
        Me.lbl自由名４.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名４.Location = New System.Drawing.Point(772, 100)
        Me.lbl自由名４.Name = "lbl自由名４"
        Me.lbl自由名４.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名４.TabIndex = 96
        Me.lbl自由名４.Text = "自由名４"
        Me.lbl自由名４.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名３
        '
        Me.lbl自由名３.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名３.Location = New System.Drawing.Point(772, 72)
        Me.lbl自由名３.Name = "lbl自由名３"
        Me.lbl自由名３.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名３.TabIndex = 95
        Me.lbl自由名３.Text = "自由名３"
        Me.lbl自由名３.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名２
        '
        Me.lbl自由名２.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名２.Location = New System.Drawing.Point(772, 44)
        Me.lbl自由名２.Name = "lbl自由名２"
        Me.lbl自由名２.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名２.TabIndex = 94
        Me.lbl自由名２.Text = "自由名２"
        Me.lbl自由名２.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名１
        '
        Me.lbl自由名１.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名１.Location = New System.Drawing.Point(772, 17)
        Me.lbl自由名１.Name = "lbl自由名１"
        Me.lbl自由名１.Size = New System.Drawing.Size(144, 20)
        Me.lbl自由名１.TabIndex = 93
        Me.lbl自由名１.Text = "自由名１"
        Me.lbl自由名１.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl地区名
        '
        Me.lbl地区名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl地区名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区名.Location = New System.Drawing.Point(316, 100)
        Me.lbl地区名.Name = "lbl地区名"
        Me.lbl地区名.Size = New System.Drawing.Size(144, 20)
        Me.lbl地区名.TabIndex = 92
        Me.lbl地区名.Text = "地区名"
        Me.lbl地区名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl結婚コメント
        '
        Me.lbl結婚コメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚コメント.ForeColor = System.Drawing.Color.Blue
        Me.lbl結婚コメント.Location = New System.Drawing.Point(259, 46)
        Me.lbl結婚コメント.Name = "lbl結婚コメント"
        Me.lbl結婚コメント.Size = New System.Drawing.Size(165, 20)
        Me.lbl結婚コメント.TabIndex = 75
        Me.lbl結婚コメント.Text = "0:不明 1：既婚 2：未婚"
        Me.lbl結婚コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt自由６
        '
        Me.txt自由６.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由６.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由６.HideSelection = False
        Me.txt自由６.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由６.Location = New System.Drawing.Point(676, 152)
        Me.txt自由６.MaxLength = 4
        Me.txt自由６.Name = "txt自由６"
        Me.txt自由６.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt自由６.NnsDecimal = 0
        Me.txt自由６.NnsDefault = ""
        Me.txt自由６.NnsErrValue = False
        Me.txt自由６.NnsExitCheck = True
        Me.txt自由６.NnsFormat = "#0"
        Me.txt自由６.NnsMaxByte = 4
        Me.txt自由６.NnsMaxValue = CType(9999, Decimal)
        Me.txt自由６.NnsMinValue = CType(0, Decimal)
        Me.txt自由６.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt自由６.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由６.NnsNextFocus = False
        Me.txt自由６.NnsOnlyChar = ""
        Me.txt自由６.NnsSelAll = True
        Me.txt自由６.Nnsﾏｲﾅｽ = False
        Me.txt自由６.Size = New System.Drawing.Size(90, 22)
        Me.txt自由６.TabIndex = 72
        Me.txt自由６.Tag = "38"
        Me.txt自由６.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由６
        '
        Me.lbl自由６.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由６.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由６.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由６.Location = New System.Drawing.Point(518, 151)
        Me.lbl自由６.Name = "lbl自由６"
        Me.lbl自由６.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由６.TabIndex = 73
        Me.lbl自由６.Text = "自由区分－６ :"
        Me.lbl自由６.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由５
        '
        Me.txt自由５.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由５.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由５.HideSelection = False
        Me.txt自由５.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由５.Location = New System.Drawing.Point(676, 126)
        Me.txt自由５.MaxLength = 4
        Me.txt自由５.Name = "txt自由５"
        Me.txt自由５.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt自由５.NnsDecimal = 0
        Me.txt自由５.NnsDefault = ""
        Me.txt自由５.NnsErrValue = False
        Me.txt自由５.NnsExitCheck = True
        Me.txt自由５.NnsFormat = "#0"
        Me.txt自由５.NnsMaxByte = 4
        Me.txt自由５.NnsMaxValue = CType(9999, Decimal)
        Me.txt自由５.NnsMinValue = CType(0, Decimal)
        Me.txt自由５.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt自由５.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由５.NnsNextFocus = False
        Me.txt自由５.NnsOnlyChar = ""
        Me.txt自由５.NnsSelAll = True
        Me.txt自由５.Nnsﾏｲﾅｽ = False
        Me.txt自由５.Size = New System.Drawing.Size(90, 22)
        Me.txt自由５.TabIndex = 70
        Me.txt自由５.Tag = "37"
        Me.txt自由５.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由５
        '
        Me.lbl自由５.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由５.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由５.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由５.Location = New System.Drawing.Point(518, 125)
        Me.lbl自由５.Name = "lbl自由５"
        Me.lbl自由５.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由５.TabIndex = 71
        Me.lbl自由５.Text = "自由区分－５ :"
        Me.lbl自由５.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由４
        '
        Me.txt自由４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由４.HideSelection = False
        Me.txt自由４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由４.Location = New System.Drawing.Point(676, 100)
        Me.txt自由４.MaxLength = 4
        Me.txt自由４.Name = "txt自由４"
        Me.txt自由４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt自由４.NnsDecimal = 0
        Me.txt自由４.NnsDefault = ""
        Me.txt自由４.NnsErrValue = False
        Me.txt自由４.NnsExitCheck = True
        Me.txt自由４.NnsFormat = "#0"
        Me.txt自由４.NnsMaxByte = 4
        Me.txt自由４.NnsMaxValue = CType(9999, Decimal)
        Me.txt自由４.NnsMinValue = CType(0, Decimal)
        Me.txt自由４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt自由４.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由４.NnsNextFocus = False
        Me.txt自由４.NnsOnlyChar = ""
        Me.txt自由４.NnsSelAll = True
        Me.txt自由４.Nnsﾏｲﾅｽ = False
        Me.txt自由４.Size = New System.Drawing.Size(90, 22)
        Me.txt自由４.TabIndex = 68
        Me.txt自由４.Tag = "36"
        Me.txt自由４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由４
        '
        Me.lbl自由４.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由４.Location = New System.Drawing.Point(518, 99)
        Me.lbl自由４.Name = "lbl自由４"
        Me.lbl自由４.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由４.TabIndex = 69
        Me.lbl自由４.Text = "自由区分－４ :"
        Me.lbl自由４.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由３
        '
        Me.txt自由３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由３.HideSelection = False
        Me.txt自由３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由３.Location = New System.Drawing.Point(676, 73)
        Me.txt自由３.MaxLength = 4
        Me.txt自由３.Name = "txt自由３"
        Me.txt自由３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt自由３.NnsDecimal = 0
        Me.txt自由３.NnsDefault = ""
        Me.txt自由３.NnsErrValue = False
        Me.txt自由３.NnsExitCheck = True
        Me.txt自由３.NnsFormat = "#0"
        Me.txt自由３.NnsMaxByte = 4
        Me.txt自由３.NnsMaxValue = CType(9999, Decimal)
        Me.txt自由３.NnsMinValue = CType(0, Decimal)
        Me.txt自由３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt自由３.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由３.NnsNextFocus = False
        Me.txt自由３.NnsOnlyChar = ""
        Me.txt自由３.NnsSelAll = True
        Me.txt自由３.Nnsﾏｲﾅｽ = False
        Me.txt自由３.Size = New System.Drawing.Size(90, 22)
        Me.txt自由３.TabIndex = 66
        Me.txt自由３.Tag = "35"
        Me.txt自由３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由３
        '
        Me.lbl自由３.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由３.Location = New System.Drawing.Point(518, 72)
        Me.lbl自由３.Name = "lbl自由３"
        Me.lbl自由３.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由３.TabIndex = 67
        Me.lbl自由３.Text = "自由区分－３ :"
        Me.lbl自由３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt自由２
        '
        Me.txt自由２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由２.HideSelection = False
        Me.txt自由２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由２.Location = New System.Drawing.Point(676, 44)
        Me.txt自由２.MaxLength = 4
        Me.txt自由２.Name = "txt自由２"
        Me.txt自由２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt自由２.NnsDecimal = 0
        Me.txt自由２.NnsDefault = ""
        Me.txt自由２.NnsErrValue = False
        Me.txt自由２.NnsExitCheck = True
        Me.txt自由２.NnsFormat = "#0"
        Me.txt自由２.NnsMaxByte = 4
        Me.txt自由２.NnsMaxValue = CType(9999, Decimal)
        Me.txt自由２.NnsMinValue = CType(0, Decimal)
        Me.txt自由２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt自由２.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由２.NnsNextFocus = False
        Me.txt自由２.NnsOnlyChar = ""
        Me.txt自由２.NnsSelAll = True
        Me.txt自由２.Nnsﾏｲﾅｽ = False
        Me.txt自由２.Size = New System.Drawing.Size(90, 22)
        Me.txt自由２.TabIndex = 64
        Me.txt自由２.Tag = "34"
        Me.txt自由２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由２
        '
        Me.lbl自由２.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由２.Location = New System.Drawing.Point(518, 43)
        Me.lbl自由２.Name = "lbl自由２"
        Me.lbl自由２.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由２.TabIndex = 65
        Me.lbl自由２.Text = "自由区分－２ :"
        Me.lbl自由２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt顧客名属性
        '
        Me.txt顧客名属性.AcceptsReturn = True
        Me.txt顧客名属性.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名属性.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt顧客名属性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名属性.HideSelection = False
        Me.txt顧客名属性.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名属性.Location = New System.Drawing.Point(200, 16)
        Me.txt顧客名属性.MaxLength = 40
        Me.txt顧客名属性.Name = "txt顧客名属性"
        Me.txt顧客名属性.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt顧客名属性.NnsDecimal = 0
        Me.txt顧客名属性.NnsDefault = ""
        Me.txt顧客名属性.NnsErrValue = False
        Me.txt顧客名属性.NnsExitCheck = True
        Me.txt顧客名属性.NnsFormat = ""
        Me.txt顧客名属性.NnsMaxByte = 40
        Me.txt顧客名属性.NnsMaxValue = CType(0, Decimal)
        Me.txt顧客名属性.NnsMinValue = CType(0, Decimal)
        Me.txt顧客名属性.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.KANJI
        Me.txt顧客名属性.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名属性.NnsNextFocus = True
        Me.txt顧客名属性.NnsOnlyChar = ""
        Me.txt顧客名属性.NnsSelAll = True
        Me.txt顧客名属性.Nnsﾏｲﾅｽ = False
        Me.txt顧客名属性.Size = New System.Drawing.Size(305, 22)
        Me.txt顧客名属性.TabIndex = 0
        Me.txt顧客名属性.TabStop = False
        Me.txt顧客名属性.Tag = "26"
        Me.txt顧客名属性.WordWrap = False
        '
        'txt自由１
        '
        Me.txt自由１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt自由１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自由１.HideSelection = False
        Me.txt自由１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt自由１.Location = New System.Drawing.Point(676, 17)
        Me.txt自由１.MaxLength = 4
        Me.txt自由１.Name = "txt自由１"
        Me.txt自由１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt自由１.NnsDecimal = 0
        Me.txt自由１.NnsDefault = ""
        Me.txt自由１.NnsErrValue = False
        Me.txt自由１.NnsExitCheck = True
        Me.txt自由１.NnsFormat = "#0"
        Me.txt自由１.NnsMaxByte = 4
        Me.txt自由１.NnsMaxValue = CType(9999, Decimal)
        Me.txt自由１.NnsMinValue = CType(0, Decimal)
        Me.txt自由１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt自由１.NnsMsg = "入力は 0-9999 です。"
        Me.txt自由１.NnsNextFocus = False
        Me.txt自由１.NnsOnlyChar = ""
        Me.txt自由１.NnsSelAll = True
        Me.txt自由１.Nnsﾏｲﾅｽ = False
        Me.txt自由１.Size = New System.Drawing.Size(90, 22)
        Me.txt自由１.TabIndex = 52
        Me.txt自由１.Tag = "33"
        Me.txt自由１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtランク
        '
        Me.txtランク.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtランク.HideSelection = False
        Me.txtランク.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtランク.Location = New System.Drawing.Point(232, 124)
        Me.txtランク.MaxLength = 2
        Me.txtランク.Name = "txtランク"
        Me.txtランク.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtランク.NnsDecimal = 0
        Me.txtランク.NnsDefault = ""
        Me.txtランク.NnsErrValue = False
        Me.txtランク.NnsExitCheck = True
        Me.txtランク.NnsFormat = "#0"
        Me.txtランク.NnsMaxByte = 2
        Me.txtランク.NnsMaxValue = CType(99, Decimal)
        Me.txtランク.NnsMinValue = CType(0, Decimal)
        Me.txtランク.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtランク.NnsMsg = "入力は 0-99 です。"
        Me.txtランク.NnsNextFocus = False
        Me.txtランク.NnsOnlyChar = ""
        Me.txtランク.NnsSelAll = True
        Me.txtランク.Nnsﾏｲﾅｽ = False
        Me.txtランク.Size = New System.Drawing.Size(80, 22)
        Me.txtランク.TabIndex = 51
        Me.txtランク.Tag = "32"
        Me.txtランク.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt地区
        '
        Me.txt地区.AcceptsReturn = True
        Me.txt地区.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区.HideSelection = False
        Me.txt地区.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt地区.Location = New System.Drawing.Point(231, 100)
        Me.txt地区.MaxLength = 5
        Me.txt地区.Name = "txt地区"
        Me.txt地区.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt地区.NnsDecimal = 0
        Me.txt地区.NnsDefault = ""
        Me.txt地区.NnsErrValue = False
        Me.txt地区.NnsExitCheck = True
        Me.txt地区.NnsFormat = "#0"
        Me.txt地区.NnsMaxByte = 5
        Me.txt地区.NnsMaxValue = CType(99999, Decimal)
        Me.txt地区.NnsMinValue = CType(0, Decimal)
        Me.txt地区.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt地区.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区.NnsNextFocus = False
        Me.txt地区.NnsOnlyChar = ""
        Me.txt地区.NnsSelAll = True
        Me.txt地区.Nnsﾏｲﾅｽ = False
        Me.txt地区.Size = New System.Drawing.Size(80, 22)
        Me.txt地区.TabIndex = 50
        Me.txt地区.Tag = "31"
        Me.txt地区.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt結婚
        '
        Me.txt結婚.AcceptsReturn = True
        Me.txt結婚.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt結婚.HideSelection = False
        Me.txt結婚.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt結婚.Location = New System.Drawing.Point(232, 46)
        Me.txt結婚.MaxLength = 1
        Me.txt結婚.Name = "txt結婚"
        Me.txt結婚.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txt結婚.NnsDecimal = 0
        Me.txt結婚.NnsDefault = ""
        Me.txt結婚.NnsErrValue = False
        Me.txt結婚.NnsExitCheck = True
        Me.txt結婚.NnsFormat = "0"
        Me.txt結婚.NnsMaxByte = 1
        Me.txt結婚.NnsMaxValue = CType(2, Decimal)
        Me.txt結婚.NnsMinValue = CType(0, Decimal)
        Me.txt結婚.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt結婚.NnsMsg = "入力は 0:不明 1：既婚 2：未婚 です。"
        Me.txt結婚.NnsNextFocus = True
        Me.txt結婚.NnsOnlyChar = ""
        Me.txt結婚.NnsSelAll = True
        Me.txt結婚.Nnsﾏｲﾅｽ = False
        Me.txt結婚.Size = New System.Drawing.Size(21, 22)
        Me.txt結婚.TabIndex = 49
        Me.txt結婚.Tag = "29"
        Me.txt結婚.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl自由１
        '
        Me.lbl自由１.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由１.Location = New System.Drawing.Point(518, 16)
        Me.lbl自由１.Name = "lbl自由１"
        Me.lbl自由１.Size = New System.Drawing.Size(152, 22)
        Me.lbl自由１.TabIndex = 63
        Me.lbl自由１.Text = "自由区分－１ :"
        Me.lbl自由１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblランク
        '
        Me.lblランク.BackColor = System.Drawing.Color.Transparent
        Me.lblランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランク.Location = New System.Drawing.Point(74, 126)
        Me.lblランク.Name = "lblランク"
        Me.lblランク.Size = New System.Drawing.Size(152, 22)
        Me.lblランク.TabIndex = 62
        Me.lblランク.Text = "ランク :"
        Me.lblランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl地区
        '
        Me.lbl地区.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区.Location = New System.Drawing.Point(73, 99)
        Me.lbl地区.Name = "lbl地区"
        Me.lbl地区.Size = New System.Drawing.Size(152, 22)
        Me.lbl地区.TabIndex = 61
        Me.lbl地区.Text = "地区 :"
        Me.lbl地区.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl結婚
        '
        Me.lbl結婚.BackColor = System.Drawing.Color.Transparent
        Me.lbl結婚.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚.Location = New System.Drawing.Point(74, 45)
        Me.lbl結婚.Name = "lbl結婚"
        Me.lbl結婚.Size = New System.Drawing.Size(152, 22)
        Me.lbl結婚.TabIndex = 60
        Me.lbl結婚.Text = "結婚 :"
        Me.lbl結婚.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名属性
        '
        Me.lbl顧客名属性.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名属性.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名属性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名属性.Location = New System.Drawing.Point(41, 17)
        Me.lbl顧客名属性.Name = "lbl顧客名属性"
        Me.lbl顧客名属性.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客名属性.TabIndex = 0
        Me.lbl顧客名属性.Text = "顧客名 :"
        Me.lbl顧客名属性.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab売掛
        '
        Me.tab売掛.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tab売掛.Controls.Add(Me.lbl売掛親名)
        Me.tab売掛.Controls.Add(Me.txtサイト４)
        Me.tab売掛.Controls.Add(Me.txtサイト３)
        Me.tab売掛.Controls.Add(Me.txtサイト２)
        Me.tab売掛.Controls.Add(Me.txt締日４)
        Me.tab売掛.Controls.Add(Me.txt締日３)
        Me.tab売掛.Controls.Add(Me.txt締日２)
        Me.tab売掛.Controls.Add(Me.lblタイトル４)
        Me.tab売掛.Controls.Add(Me.lblタイトル３)
        Me.tab売掛.Controls.Add(Me.lblタイトル２)
        Me.tab売掛.Controls.Add(Me.lblタイトル１)
        Me.tab売掛.Controls.Add(Me.lblタイトル０)
        Me.tab売掛.Controls.Add(Me.txtサイト１)
        Me.tab売掛.Controls.Add(Me.lblサイト)
        Me.tab売掛.Controls.Add(Me.txt締日１)
        Me.tab売掛.Controls.Add(Me.lbl締日)
        Me.tab売掛.Controls.Add(Me.txt限度額)
        Me.tab売掛.Controls.Add(Me.lbl限度額)
        Me.tab売掛.Controls.Add(Me.txt得意先)
        Me.tab売掛.Controls.Add(Me.lbl得意先)
        Me.tab売掛.Controls.Add(Me.txt売掛親コード)
        Me.tab売掛.Controls.Add(Me.lbl売掛親コード)
        Me.tab売掛.Controls.Add(Me.chk売掛)
        Me.tab売掛.Controls.Add(Me.txt顧客名売掛)
        Me.tab売掛.Controls.Add(Me.lbl顧客名売掛)
        Me.tab売掛.Location = New System.Drawing.Point(4, 28)
        Me.tab売掛.Name = "tab売掛"
        Me.tab売掛.Padding = New System.Windows.Forms.Padding(3)
        Me.tab売掛.Size = New System.Drawing.Size(1004, 399)
        Me.tab売掛.TabIndex = 2
        Me.tab売掛.Text = "売掛"
        Me.tab売掛.UseVisualStyleBackColor = True
        '
        'lbl売掛親名
        '
        Me.lbl売掛親名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl売掛親名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛親名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛親名.Location = New System.Drawing.Point(283, 102)
        Me.lbl売掛親名.Name = "lbl売掛親名"
        Me.lbl売掛親名.Size = New System.Drawing.Size(260, 22)
        Me.lbl売掛親名.TabIndex = 109
        Me.lbl売掛親名.Text = "売掛親名"
        Me.lbl売掛親名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtサイト４
        '
        Me.txtサイト４.AcceptsReturn = True
        Me.txtサイト４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト４.HideSelection = False
        Me.txtサイト４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト４.Location = New System.Drawing.Point(501, 277)
        Me.txtサイト４.MaxLength = 3
        Me.txtサイト４.Name = "txtサイト４"
        Me.txtサイト４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.ALL
        Me.txtサイト４.NnsDecimal = 0
        Me.txtサイト４.NnsDefault = ""
        Me.txtサイト４.NnsErrValue = False
        Me.txtサイト４.NnsExitCheck = True
        Me.txtサイト４.NnsFormat = ""
        Me.txtサイト４.NnsMaxByte = 3
        Me.txtサイト４.NnsMaxValue = CType(999, Decimal)
        Me.txtサイト４.NnsMinValue = CType(0, Decimal)
        Me.txtサイト４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txtサイト４.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト４.NnsNextFocus = False
        Me.txtサイト４.NnsOnlyChar = ""
        Me.txtサイト４.NnsSelAll = True
        Me.txtサイト４.Nnsﾏｲﾅｽ = False
        Me.txtサイト４.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト４.TabIndex = 108
        Me.txtサイト４.Tag = "51"
        Me.txtサイト４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイト３
        '
        Me.txtサイト３.AcceptsReturn = True
        Me.txtサイト３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト３.HideSelection = False
        Me.txtサイト３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト３.Location = New System.Drawing.Point(392, 277)
        Me.txtサイト３.MaxLength = 3
        Me.txtサイト３.Name = "txtサイト３"
    End Sub

End Class
