Partial Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntHP = New cntHaedPanel.cntHeadPanel
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel
        Me.Tab顧客 = New System.Windows.Forms.TabControl
        Me.tabメイン = New System.Windows.Forms.TabPage
        Me.txtMEMO2 = New NnsTextBox.NnsTextBox
        Me.lblMEMO2 = New System.Windows.Forms.Label
        Me.txtRZIP = New NnsTextBox.NnsTextBox
        Me.lblRZIP = New System.Windows.Forms.Label
        Me.txtDMSW = New NnsTextBox.NnsTextBox
        Me.lblDMSW = New System.Windows.Forms.Label
        Me.lblRADDR2 = New System.Windows.Forms.Label
        Me.txtRADDR2 = New NnsTextBox.NnsTextBox
        Me.txtRADDR1 = New NnsTextBox.NnsTextBox
        Me.txtRNAME = New NnsTextBox.NnsTextBox
        Me.txtRKANA = New NnsTextBox.NnsTextBox
        Me.txtRTEL = New NnsTextBox.NnsTextBox
        Me.lblRNAME = New System.Windows.Forms.Label
        Me.lblRADDR1 = New System.Windows.Forms.Label
        Me.lblRKANA = New System.Windows.Forms.Label
        Me.lblRTEL = New System.Windows.Forms.Label
        Me.lbl履歴名前 = New System.Windows.Forms.Label
        Me.lblDMコメント = New System.Windows.Forms.Label
        Me.txtDM = New NnsTextBox.NnsTextBox
        Me.lblDM = New System.Windows.Forms.Label
        Me.lbl性別コメント = New System.Windows.Forms.Label
        Me.txt性別 = New NnsTextBox.NnsTextBox
        Me.txt生年月日 = New NnsTextBox.NnsTextBox
        Me.lbl性別 = New System.Windows.Forms.Label
        Me.lbl生年月日 = New System.Windows.Forms.Label
        Me.txt備考 = New NnsTextBox.NnsTextBox
        Me.lbl備考 = New System.Windows.Forms.Label
        Me.txt有効日 = New NnsTextBox.NnsTextBox
        Me.lbl有効日 = New System.Windows.Forms.Label
        Me.lbl加入店名 = New System.Windows.Forms.Label
        Me.chkメール送付 = New System.Windows.Forms.CheckBox
        Me.chk買上履歴集計 = New System.Windows.Forms.CheckBox
        Me.lbl住所３ = New System.Windows.Forms.Label
        Me.txt住所３ = New NnsTextBox.NnsTextBox
        Me.lbl住所２ = New System.Windows.Forms.Label
        Me.txt入会日 = New NnsTextBox.NnsTextBox
        Me.txt加入店 = New NnsTextBox.NnsTextBox
        Me.txt住所２ = New NnsTextBox.NnsTextBox
        Me.txt住所１ = New NnsTextBox.NnsTextBox
        Me.txt郵便番号 = New NnsTextBox.NnsTextBox
        Me.txt携帯番号 = New NnsTextBox.NnsTextBox
        Me.txt電話番号 = New NnsTextBox.NnsTextBox
        Me.txtカナ名 = New NnsTextBox.NnsTextBox
        Me.txt顧客名 = New NnsTextBox.NnsTextBox
        Me.txt履歴コード = New NnsTextBox.NnsTextBox
        Me.lbl入会日 = New System.Windows.Forms.Label
        Me.lbl加入店 = New System.Windows.Forms.Label
        Me.lbl郵便番号 = New System.Windows.Forms.Label
        Me.lbl住所１ = New System.Windows.Forms.Label
        Me.lbl携帯番号 = New System.Windows.Forms.Label
        Me.lbl電話番号 = New System.Windows.Forms.Label
        Me.lblカナ名 = New System.Windows.Forms.Label
        Me.lbl顧客名 = New System.Windows.Forms.Label
        Me.lbl履歴コード = New System.Windows.Forms.Label
        Me.tab属性 = New System.Windows.Forms.TabPage
        Me.txtSIZE5 = New NnsTextBox.NnsTextBox
        Me.lblSIZE5 = New System.Windows.Forms.Label
        Me.txtSIZE4 = New NnsTextBox.NnsTextBox
        Me.lblSIZE4 = New System.Windows.Forms.Label
        Me.txtSIZE3 = New NnsTextBox.NnsTextBox
        Me.lblSIZE3 = New System.Windows.Forms.Label
        Me.txtSIZE2 = New NnsTextBox.NnsTextBox
        Me.lblSIZE2 = New System.Windows.Forms.Label
        Me.txtSIZE1 = New NnsTextBox.NnsTextBox
        Me.lblSIZE1 = New System.Windows.Forms.Label
        Me.txtUTANTO = New NnsTextBox.NnsTextBox
        Me.lblUTANTO = New System.Windows.Forms.Label
        Me.txtRYOSYU = New NnsTextBox.NnsTextBox
        Me.lblRYOSYU = New System.Windows.Forms.Label
        Me.txtPARKING = New NnsTextBox.NnsTextBox
        Me.lblPARKING = New System.Windows.Forms.Label
        Me.txtポイントランク = New NnsTextBox.NnsTextBox
        Me.lblポイントランク = New System.Windows.Forms.Label
        Me.lbl職業名 = New System.Windows.Forms.Label
        Me.txt職業 = New NnsTextBox.NnsTextBox
        Me.lbl職業 = New System.Windows.Forms.Label
        Me.lbl自由名６ = New System.Windows.Forms.Label
        Me.lbl自由名５ = New System.Windows.Forms.Label
        Me.lbl自由名４ = New System.Windows.Forms.Label
        Me.lbl自由名３ = New System.Windows.Forms.Label
        Me.lbl自由名２ = New System.Windows.Forms.Label
        Me.lbl自由名１ = New System.Windows.Forms.Label
        Me.lbl地区名 = New System.Windows.Forms.Label
        Me.lbl結婚コメント = New System.Windows.Forms.Label
        Me.txt自由６ = New NnsTextBox.NnsTextBox
        Me.lbl自由６ = New System.Windows.Forms.Label
        Me.txt自由５ = New NnsTextBox.NnsTextBox
        Me.lbl自由５ = New System.Windows.Forms.Label
        Me.txt自由４ = New NnsTextBox.NnsTextBox
        Me.lbl自由４ = New System.Windows.Forms.Label
        Me.txt自由３ = New NnsTextBox.NnsTextBox
        Me.lbl自由３ = New System.Windows.Forms.Label
        Me.txt自由２ = New NnsTextBox.NnsTextBox
        Me.lbl自由２ = New System.Windows.Forms.Label
        Me.txt顧客名属性 = New NnsTextBox.NnsTextBox
        Me.txt自由１ = New NnsTextBox.NnsTextBox
        Me.txtランク = New NnsTextBox.NnsTextBox
        Me.txt地区 = New NnsTextBox.NnsTextBox
        Me.txt結婚 = New NnsTextBox.NnsTextBox
        Me.lbl自由１ = New System.Windows.Forms.Label
        Me.lblランク = New System.Windows.Forms.Label
        Me.lbl地区 = New System.Windows.Forms.Label
        Me.lbl結婚 = New System.Windows.Forms.Label
        Me.lbl顧客名属性 = New System.Windows.Forms.Label
        Me.tab売掛 = New System.Windows.Forms.TabPage
        Me.lbl売掛親名 = New System.Windows.Forms.Label
        Me.txtサイト４ = New NnsTextBox.NnsTextBox
        Me.txtサイト３ = New NnsTextBox.NnsTextBox
        Me.txtサイト２ = New NnsTextBox.NnsTextBox
        Me.txt締日４ = New NnsTextBox.NnsTextBox
        Me.txt締日３ = New NnsTextBox.NnsTextBox
        Me.txt締日２ = New NnsTextBox.NnsTextBox
        Me.lblタイトル４ = New System.Windows.Forms.Label
        Me.lblタイトル３ = New System.Windows.Forms.Label
        Me.lblタイトル２ = New System.Windows.Forms.Label
        Me.lblタイトル１ = New System.Windows.Forms.Label
        Me.lblタイトル０ = New System.Windows.Forms.Label
        Me.txtサイト１ = New NnsTextBox.NnsTextBox
        Me.lblサイト = New System.Windows.Forms.Label
        Me.txt締日１ = New NnsTextBox.NnsTextBox
        Me.lbl締日 = New System.Windows.Forms.Label
        Me.txt限度額 = New NnsTextBox.NnsTextBox
        Me.lbl限度額 = New System.Windows.Forms.Label
        Me.txt得意先 = New NnsTextBox.NnsTextBox
        Me.lbl得意先 = New System.Windows.Forms.Label
        Me.txt売掛親コード = New NnsTextBox.NnsTextBox
        Me.lbl売掛親コード = New System.Windows.Forms.Label
        Me.chk売掛 = New System.Windows.Forms.CheckBox
        Me.txt顧客名売掛 = New NnsTextBox.NnsTextBox
        Me.lbl顧客名売掛 = New System.Windows.Forms.Label
        Me.tabその他 = New System.Windows.Forms.TabPage
        Me.lblカード名 = New System.Windows.Forms.Label
        Me.lbl紹介者名 = New System.Windows.Forms.Label
        Me.lbl担当者名 = New System.Windows.Forms.Label
        Me.lbl親番号名 = New System.Windows.Forms.Label
        Me.txt担当者 = New NnsTextBox.NnsTextBox
        Me.lbl担当者 = New System.Windows.Forms.Label
        Me.txt紹介者 = New NnsTextBox.NnsTextBox
        Me.txt親番号 = New NnsTextBox.NnsTextBox
        Me.lbl紹介者 = New System.Windows.Forms.Label
        Me.lbl親番号 = New System.Windows.Forms.Label
        Me.txtメールアドレス１ = New NnsTextBox.NnsTextBox
        Me.lblメールアドレス１ = New System.Windows.Forms.Label
        Me.txtメールアドレス = New NnsTextBox.NnsTextBox
        Me.lblメールアドレス = New System.Windows.Forms.Label
        Me.txtFAX番号 = New NnsTextBox.NnsTextBox
        Me.lblFAX番号 = New System.Windows.Forms.Label
        Me.txt最終ポイント時間 = New NnsTextBox.NnsTextBox
        Me.lbl最終ポイント時間 = New System.Windows.Forms.Label
        Me.txt顧客名その他 = New NnsTextBox.NnsTextBox
        Me.txt預りポイント = New NnsTextBox.NnsTextBox
        Me.txt最終ﾎﾟｲﾝﾄ = New NnsTextBox.NnsTextBox
        Me.txt最終ﾎﾟｲﾝﾄ更新日 = New NnsTextBox.NnsTextBox
        Me.txtご利用カード = New NnsTextBox.NnsTextBox
        Me.txt売価区分 = New NnsTextBox.NnsTextBox
        Me.lbl預りポイント = New System.Windows.Forms.Label
        Me.lbl最終ﾎﾟｲﾝﾄ = New System.Windows.Forms.Label
        Me.lblご利用カード = New System.Windows.Forms.Label
        Me.lbl最終ポイント更新日 = New System.Windows.Forms.Label
        Me.lbl売価区分 = New System.Windows.Forms.Label
        Me.lbl顧客名その他 = New System.Windows.Forms.Label
        Me.FrmKey = New System.Windows.Forms.GroupBox
        Me.cmd検索 = New System.Windows.Forms.Button
        Me.lbl削除日 = New System.Windows.Forms.Label
        Me.lbl最終買上日 = New System.Windows.Forms.Label
        Me.lbl登録日 = New System.Windows.Forms.Label
        Me.txt削除日 = New NnsTextBox.NnsTextBox
        Me.txt最終買上日 = New NnsTextBox.NnsTextBox
        Me.txt登録日 = New NnsTextBox.NnsTextBox
        Me.txt顧客コード = New NnsTextBox.NnsTextBox
        Me.lbl顧客コード = New System.Windows.Forms.Label
        Me.lbl処理区分 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NnsTextBox1 = New NnsTextBox.NnsTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NnsTextBox2 = New NnsTextBox.NnsTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.NnsTextBox3 = New NnsTextBox.NnsTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.NnsTextBox4 = New NnsTextBox.NnsTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.NnsTextBox5 = New NnsTextBox.NnsTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.NnsTextBox6 = New NnsTextBox.NnsTextBox
        Me.NnsTextBox7 = New NnsTextBox.NnsTextBox
        Me.NnsTextBox8 = New NnsTextBox.NnsTextBox
        Me.NnsTextBox9 = New NnsTextBox.NnsTextBox
        Me.NnsTextBox10 = New NnsTextBox.NnsTextBox
        Me.NnsTextBox11 = New NnsTextBox.NnsTextBox
        Me.NnsTextBox12 = New NnsTextBox.NnsTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.Tab顧客.SuspendLayout()
        Me.tabメイン.SuspendLayout()
        Me.tab属性.SuspendLayout()
        Me.tab売掛.SuspendLayout()
        Me.tabその他.SuspendLayout()
        Me.FrmKey.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        '
        'Tab顧客
        '
        Me.Tab顧客.Controls.Add(Me.tabメイン)
        Me.Tab顧客.Controls.Add(Me.tab属性)
        Me.Tab顧客.Controls.Add(Me.tab売掛)
        Me.Tab顧客.Controls.Add(Me.tabその他)
        Me.Tab顧客.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab顧客.ItemSize = New System.Drawing.Size(252, 24)
        Me.Tab顧客.Location = New System.Drawing.Point(0, 188)
        Me.Tab顧客.Name = "Tab顧客"
        Me.Tab顧客.SelectedIndex = 0
        Me.Tab顧客.Size = New System.Drawing.Size(1012, 431)
        Me.Tab顧客.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab顧客.TabIndex = 0
        Me.Tab顧客.TabStop = False
        '
        'tabメイン
        '
        Me.tabメイン.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabメイン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabメイン.Controls.Add(Me.txtMEMO2)
        Me.tabメイン.Controls.Add(Me.lblMEMO2)
        Me.tabメイン.Controls.Add(Me.txtRZIP)
        Me.tabメイン.Controls.Add(Me.lblRZIP)
        Me.tabメイン.Controls.Add(Me.txtDMSW)
        Me.tabメイン.Controls.Add(Me.lblDMSW)
        Me.tabメイン.Controls.Add(Me.lblRADDR2)
        Me.tabメイン.Controls.Add(Me.txtRADDR2)
        Me.tabメイン.Controls.Add(Me.txtRADDR1)
        Me.tabメイン.Controls.Add(Me.txtRNAME)
        Me.tabメイン.Controls.Add(Me.txtRKANA)
        Me.tabメイン.Controls.Add(Me.txtRTEL)
        Me.tabメイン.Controls.Add(Me.lblRNAME)
        Me.tabメイン.Controls.Add(Me.lblRADDR1)
        Me.tabメイン.Controls.Add(Me.lblRKANA)
        Me.tabメイン.Controls.Add(Me.lblRTEL)
        Me.tabメイン.Controls.Add(Me.lbl履歴名前)
        Me.tabメイン.Controls.Add(Me.lblDMコメント)
        Me.tabメイン.Controls.Add(Me.txtDM)
        Me.tabメイン.Controls.Add(Me.lblDM)
        Me.tabメイン.Controls.Add(Me.lbl性別コメント)
        Me.tabメイン.Controls.Add(Me.txt性別)
        Me.tabメイン.Controls.Add(Me.txt生年月日)
        Me.tabメイン.Controls.Add(Me.lbl性別)
        Me.tabメイン.Controls.Add(Me.lbl生年月日)
        Me.tabメイン.Controls.Add(Me.txt備考)
        Me.tabメイン.Controls.Add(Me.lbl備考)
        Me.tabメイン.Controls.Add(Me.txt有効日)
        Me.tabメイン.Controls.Add(Me.lbl有効日)
        Me.tabメイン.Controls.Add(Me.lbl加入店名)
        Me.tabメイン.Controls.Add(Me.chkメール送付)
        Me.tabメイン.Controls.Add(Me.chk買上履歴集計)
        Me.tabメイン.Controls.Add(Me.lbl住所３)
        Me.tabメイン.Controls.Add(Me.txt住所３)
        Me.tabメイン.Controls.Add(Me.lbl住所２)
        Me.tabメイン.Controls.Add(Me.txt入会日)
        Me.tabメイン.Controls.Add(Me.txt加入店)
        Me.tabメイン.Controls.Add(Me.txt住所２)
        Me.tabメイン.Controls.Add(Me.txt住所１)
        Me.tabメイン.Controls.Add(Me.txt郵便番号)
        Me.tabメイン.Controls.Add(Me.txt携帯番号)
        Me.tabメイン.Controls.Add(Me.txt電話番号)
        Me.tabメイン.Controls.Add(Me.txtカナ名)
        Me.tabメイン.Controls.Add(Me.txt顧客名)
        Me.tabメイン.Controls.Add(Me.txt履歴コード)
        Me.tabメイン.Controls.Add(Me.lbl入会日)
        Me.tabメイン.Controls.Add(Me.lbl加入店)
        Me.tabメイン.Controls.Add(Me.lbl郵便番号)
        Me.tabメイン.Controls.Add(Me.lbl住所１)
        Me.tabメイン.Controls.Add(Me.lbl携帯番号)
        Me.tabメイン.Controls.Add(Me.lbl電話番号)
        Me.tabメイン.Controls.Add(Me.lblカナ名)
        Me.tabメイン.Controls.Add(Me.lbl顧客名)
        Me.tabメイン.Controls.Add(Me.lbl履歴コード)
        Me.tabメイン.Location = New System.Drawing.Point(4, 28)
        Me.tabメイン.Name = "tabメイン"
        Me.tabメイン.Padding = New System.Windows.Forms.Padding(3)
        Me.tabメイン.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabメイン.Size = New System.Drawing.Size(1004, 399)
        Me.tabメイン.TabIndex = 0
        Me.tabメイン.Tag = ""
        Me.tabメイン.Text = "メイン"
        Me.tabメイン.UseVisualStyleBackColor = True
        '
        'txtMEMO2
        '
        Me.txtMEMO2.AcceptsReturn = True
        Me.txtMEMO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMEMO2.HideSelection = False
        Me.txtMEMO2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtMEMO2.Location = New System.Drawing.Point(140, 352)
        Me.txtMEMO2.MaxLength = 60
        Me.txtMEMO2.Name = "txtMEMO2"
        Me.txtMEMO2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtMEMO2.NnsDecimal = 0
        Me.txtMEMO2.NnsDefault = ""
        Me.txtMEMO2.NnsErrValue = False
        Me.txtMEMO2.NnsExitCheck = True
        Me.txtMEMO2.NnsFormat = ""
        Me.txtMEMO2.NnsMaxByte = 60
        Me.txtMEMO2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMEMO2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMEMO2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtMEMO2.NnsMsg = "入力は半角60文字以内です。"
        Me.txtMEMO2.NnsNextFocus = False
        Me.txtMEMO2.NnsOnlyChar = ""
        Me.txtMEMO2.NnsSelAll = True
        Me.txtMEMO2.Nnsﾏｲﾅｽ = False
        Me.txtMEMO2.Size = New System.Drawing.Size(500, 22)
        Me.txtMEMO2.TabIndex = 123
        Me.txtMEMO2.Tag = "69"
        '
        'lblMEMO2
        '
        Me.lblMEMO2.BackColor = System.Drawing.Color.Transparent
        Me.lblMEMO2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMEMO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMEMO2.Location = New System.Drawing.Point(8, 352)
        Me.lblMEMO2.Name = "lblMEMO2"
        Me.lblMEMO2.Size = New System.Drawing.Size(120, 22)
        Me.lblMEMO2.TabIndex = 122
        Me.lblMEMO2.Text = "備考 :"
        Me.lblMEMO2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRZIP
        '
        Me.txtRZIP.AcceptsReturn = True
        Me.txtRZIP.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRZIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRZIP.HideSelection = False
        Me.txtRZIP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRZIP.Location = New System.Drawing.Point(412, 252)
        Me.txtRZIP.MaxLength = 7
        Me.txtRZIP.Name = "txtRZIP"
        Me.txtRZIP.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtRZIP.NnsDecimal = 0
        Me.txtRZIP.NnsDefault = ""
        Me.txtRZIP.NnsErrValue = False
        Me.txtRZIP.NnsExitCheck = True
        Me.txtRZIP.NnsFormat = ""
        Me.txtRZIP.NnsMaxByte = 8
        Me.txtRZIP.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtRZIP.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRZIP.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtRZIP.NnsMsg = ""
        Me.txtRZIP.NnsNextFocus = False
        Me.txtRZIP.NnsOnlyChar = "1234567890"
        Me.txtRZIP.NnsSelAll = True
        Me.txtRZIP.Nnsﾏｲﾅｽ = False
        Me.txtRZIP.Size = New System.Drawing.Size(120, 22)
        Me.txtRZIP.TabIndex = 120
        Me.txtRZIP.TabStop = False
        Me.txtRZIP.Tag = "65"
        Me.txtRZIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRZIP
        '
        Me.lblRZIP.BackColor = System.Drawing.Color.Transparent
        Me.lblRZIP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRZIP.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRZIP.Location = New System.Drawing.Point(278, 252)
        Me.lblRZIP.Name = "lblRZIP"
        Me.lblRZIP.Size = New System.Drawing.Size(120, 22)
        Me.lblRZIP.TabIndex = 121
        Me.lblRZIP.Text = "郵便番号 :"
        Me.lblRZIP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDMSW
        '
        Me.txtDMSW.AcceptsReturn = True
        Me.txtDMSW.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtDMSW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDMSW.HideSelection = False
        Me.txtDMSW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDMSW.Location = New System.Drawing.Point(716, 252)
        Me.txtDMSW.MaxLength = 1
        Me.txtDMSW.Name = "txtDMSW"
        Me.txtDMSW.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtDMSW.NnsDecimal = 0
        Me.txtDMSW.NnsDefault = ""
        Me.txtDMSW.NnsErrValue = False
        Me.txtDMSW.NnsExitCheck = True
        Me.txtDMSW.NnsFormat = "0"
        Me.txtDMSW.NnsMaxByte = 1
        Me.txtDMSW.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDMSW.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDMSW.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INTEGER_POSITIVE
        Me.txtDMSW.NnsMsg = ""
        Me.txtDMSW.NnsNextFocus = False
        Me.txtDMSW.NnsOnlyChar = ""
        Me.txtDMSW.NnsSelAll = True
        Me.txtDMSW.Nnsﾏｲﾅｽ = False
        Me.txtDMSW.Size = New System.Drawing.Size(21, 22)
        Me.txtDMSW.TabIndex = 118
        Me.txtDMSW.Tag = "68"
        Me.txtDMSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDMSW
        '
        Me.lblDMSW.BackColor = System.Drawing.Color.Transparent
        Me.lblDMSW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDMSW.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMSW.Location = New System.Drawing.Point(590, 252)
        Me.lblDMSW.Name = "lblDMSW"
        Me.lblDMSW.Size = New System.Drawing.Size(120, 22)
        Me.lblDMSW.TabIndex = 119
        Me.lblDMSW.Text = "ＤＭ送付先 :"
        Me.lblDMSW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRADDR2
        '
        Me.lblRADDR2.BackColor = System.Drawing.Color.Transparent
        Me.lblRADDR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRADDR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRADDR2.Location = New System.Drawing.Point(468, 300)
        Me.lblRADDR2.Name = "lblRADDR2"
        Me.lblRADDR2.Size = New System.Drawing.Size(120, 22)
        Me.lblRADDR2.TabIndex = 117
        Me.lblRADDR2.Text = "住所－２ :"
        Me.lblRADDR2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRADDR2
        '
        Me.txtRADDR2.AcceptsReturn = True
        Me.txtRADDR2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRADDR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRADDR2.HideSelection = False
        Me.txtRADDR2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRADDR2.Location = New System.Drawing.Point(592, 300)
        Me.txtRADDR2.MaxLength = 50
        Me.txtRADDR2.Name = "txtRADDR2"
        Me.txtRADDR2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtRADDR2.NnsDecimal = 0
        Me.txtRADDR2.NnsDefault = ""
        Me.txtRADDR2.NnsErrValue = False
        Me.txtRADDR2.NnsExitCheck = True
        Me.txtRADDR2.NnsFormat = ""
        Me.txtRADDR2.NnsMaxByte = 50
        Me.txtRADDR2.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtRADDR2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRADDR2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtRADDR2.NnsMsg = ""
        Me.txtRADDR2.NnsNextFocus = False
        Me.txtRADDR2.NnsOnlyChar = ""
        Me.txtRADDR2.NnsSelAll = True
        Me.txtRADDR2.Nnsﾏｲﾅｽ = False
        Me.txtRADDR2.Size = New System.Drawing.Size(408, 22)
        Me.txtRADDR2.TabIndex = 115
        Me.txtRADDR2.Tag = "67"
        '
        'txtRADDR1
        '
        Me.txtRADDR1.AcceptsReturn = True
        Me.txtRADDR1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRADDR1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRADDR1.HideSelection = False
        Me.txtRADDR1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRADDR1.Location = New System.Drawing.Point(592, 276)
        Me.txtRADDR1.MaxLength = 50
        Me.txtRADDR1.Name = "txtRADDR1"
        Me.txtRADDR1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtRADDR1.NnsDecimal = 0
        Me.txtRADDR1.NnsDefault = ""
        Me.txtRADDR1.NnsErrValue = False
        Me.txtRADDR1.NnsExitCheck = True
        Me.txtRADDR1.NnsFormat = ""
        Me.txtRADDR1.NnsMaxByte = 50
        Me.txtRADDR1.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtRADDR1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRADDR1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtRADDR1.NnsMsg = ""
        Me.txtRADDR1.NnsNextFocus = False
        Me.txtRADDR1.NnsOnlyChar = ""
        Me.txtRADDR1.NnsSelAll = True
        Me.txtRADDR1.Nnsﾏｲﾅｽ = False
        Me.txtRADDR1.Size = New System.Drawing.Size(408, 22)
        Me.txtRADDR1.TabIndex = 114
        Me.txtRADDR1.Tag = "66"
        '
        'txtRNAME
        '
        Me.txtRNAME.AcceptsReturn = True
        Me.txtRNAME.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRNAME.HideSelection = False
        Me.txtRNAME.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRNAME.Location = New System.Drawing.Point(140, 304)
        Me.txtRNAME.MaxLength = 40
        Me.txtRNAME.Name = "txtRNAME"
        Me.txtRNAME.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtRNAME.NnsDecimal = 0
        Me.txtRNAME.NnsDefault = ""
        Me.txtRNAME.NnsErrValue = False
        Me.txtRNAME.NnsExitCheck = True
        Me.txtRNAME.NnsFormat = ""
        Me.txtRNAME.NnsMaxByte = 40
        Me.txtRNAME.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtRNAME.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRNAME.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtRNAME.NnsMsg = ""
        Me.txtRNAME.NnsNextFocus = False
        Me.txtRNAME.NnsOnlyChar = ""
        Me.txtRNAME.NnsSelAll = True
        Me.txtRNAME.Nnsﾏｲﾅｽ = False
        Me.txtRNAME.Size = New System.Drawing.Size(324, 22)
        Me.txtRNAME.TabIndex = 108
        Me.txtRNAME.TabStop = False
        Me.txtRNAME.Tag = "64"
        '
        'txtRKANA
        '
        Me.txtRKANA.AcceptsReturn = True
        Me.txtRKANA.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRKANA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRKANA.HideSelection = False
        Me.txtRKANA.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txtRKANA.Location = New System.Drawing.Point(140, 276)
        Me.txtRKANA.MaxLength = 40
        Me.txtRKANA.Name = "txtRKANA"
        Me.txtRKANA.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtRKANA.NnsDecimal = 0
        Me.txtRKANA.NnsDefault = ""
        Me.txtRKANA.NnsErrValue = False
        Me.txtRKANA.NnsExitCheck = True
        Me.txtRKANA.NnsFormat = ""
        Me.txtRKANA.NnsMaxByte = 40
        Me.txtRKANA.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtRKANA.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRKANA.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtRKANA.NnsMsg = "入力は 0-9999 です。"
        Me.txtRKANA.NnsNextFocus = False
        Me.txtRKANA.NnsOnlyChar = ""
        Me.txtRKANA.NnsSelAll = True
        Me.txtRKANA.Nnsﾏｲﾅｽ = False
        Me.txtRKANA.Size = New System.Drawing.Size(324, 22)
        Me.txtRKANA.TabIndex = 112
        Me.txtRKANA.Tag = "63"
        Me.txtRKANA.Text = "1234567890123456789012345678901234567890"
        '
        'txtRTEL
        '
        Me.txtRTEL.AcceptsReturn = True
        Me.txtRTEL.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtRTEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRTEL.HideSelection = False
        Me.txtRTEL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRTEL.Location = New System.Drawing.Point(148, 252)
        Me.txtRTEL.MaxLength = 15
        Me.txtRTEL.Name = "txtRTEL"
        Me.txtRTEL.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtRTEL.NnsDecimal = 0
        Me.txtRTEL.NnsDefault = ""
        Me.txtRTEL.NnsErrValue = False
        Me.txtRTEL.NnsExitCheck = True
        Me.txtRTEL.NnsFormat = ""
        Me.txtRTEL.NnsMaxByte = 15
        Me.txtRTEL.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtRTEL.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRTEL.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txtRTEL.NnsMsg = "入力は 0-9999 です。"
        Me.txtRTEL.NnsNextFocus = False
        Me.txtRTEL.NnsOnlyChar = ""
        Me.txtRTEL.NnsSelAll = True
        Me.txtRTEL.Nnsﾏｲﾅｽ = False
        Me.txtRTEL.Size = New System.Drawing.Size(120, 22)
        Me.txtRTEL.TabIndex = 110
        Me.txtRTEL.Tag = "62"
        '
        'lblRNAME
        '
        Me.lblRNAME.BackColor = System.Drawing.Color.Transparent
        Me.lblRNAME.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRNAME.Location = New System.Drawing.Point(14, 304)
        Me.lblRNAME.Name = "lblRNAME"
        Me.lblRNAME.Size = New System.Drawing.Size(120, 22)
        Me.lblRNAME.TabIndex = 116
        Me.lblRNAME.Text = "連絡先名称 :"
        Me.lblRNAME.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRADDR1
        '
        Me.lblRADDR1.BackColor = System.Drawing.Color.Transparent
        Me.lblRADDR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRADDR1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRADDR1.Location = New System.Drawing.Point(466, 276)
        Me.lblRADDR1.Name = "lblRADDR1"
        Me.lblRADDR1.Size = New System.Drawing.Size(120, 22)
        Me.lblRADDR1.TabIndex = 113
        Me.lblRADDR1.Text = "住所－１ :"
        Me.lblRADDR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRKANA
        '
        Me.lblRKANA.BackColor = System.Drawing.Color.Transparent
        Me.lblRKANA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRKANA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRKANA.Location = New System.Drawing.Point(16, 276)
        Me.lblRKANA.Name = "lblRKANA"
        Me.lblRKANA.Size = New System.Drawing.Size(120, 22)
        Me.lblRKANA.TabIndex = 111
        Me.lblRKANA.Text = "連絡先カナ :"
        Me.lblRKANA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRTEL
        '
        Me.lblRTEL.BackColor = System.Drawing.Color.Transparent
        Me.lblRTEL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRTEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRTEL.Location = New System.Drawing.Point(16, 252)
        Me.lblRTEL.Name = "lblRTEL"
        Me.lblRTEL.Size = New System.Drawing.Size(120, 22)
        Me.lblRTEL.TabIndex = 109
        Me.lblRTEL.Text = "連絡先電話 :"
        Me.lblRTEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl履歴名前
        '
        Me.lbl履歴名前.BackColor = System.Drawing.Color.Transparent
        Me.lbl履歴名前.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴名前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴名前.Location = New System.Drawing.Point(264, 8)
        Me.lbl履歴名前.Name = "lbl履歴名前"
        Me.lbl履歴名前.Size = New System.Drawing.Size(280, 22)
        Me.lbl履歴名前.TabIndex = 107
        Me.lbl履歴名前.Text = "履歴名前"
        Me.lbl履歴名前.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDMコメント
        '
        Me.lblDMコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMコメント.ForeColor = System.Drawing.Color.Blue
        Me.lblDMコメント.Location = New System.Drawing.Point(756, 144)
        Me.lblDMコメント.Name = "lblDMコメント"
        Me.lblDMコメント.Size = New System.Drawing.Size(171, 20)
        Me.lblDMコメント.TabIndex = 106
        Me.lblDMコメント.Text = "0:送付,1:しない,2:エラー"
        Me.lblDMコメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDMコメント.Visible = False
        '
        'txtDM
        '
        Me.txtDM.AcceptsReturn = True
        Me.txtDM.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtDM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDM.HideSelection = False
        Me.txtDM.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDM.Location = New System.Drawing.Point(729, 142)
        Me.txtDM.MaxLength = 1
        Me.txtDM.Name = "txtDM"
        Me.txtDM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txtDM.NnsDecimal = 0
        Me.txtDM.NnsDefault = ""
        Me.txtDM.NnsErrValue = False
        Me.txtDM.NnsExitCheck = True
        Me.txtDM.NnsFormat = "0"
        Me.txtDM.NnsMaxByte = 1
        Me.txtDM.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INTEGER_POSITIVE
        Me.txtDM.NnsMsg = "入力は 0:送付,1:しない,2:エラー  です。"
        Me.txtDM.NnsNextFocus = False
        Me.txtDM.NnsOnlyChar = ""
        Me.txtDM.NnsSelAll = True
        Me.txtDM.Nnsﾏｲﾅｽ = False
        Me.txtDM.Size = New System.Drawing.Size(21, 22)
        Me.txtDM.TabIndex = 104
        Me.txtDM.Tag = "24"
        Me.txtDM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDM
        '
        Me.lblDM.BackColor = System.Drawing.Color.Transparent
        Me.lblDM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDM.Location = New System.Drawing.Point(563, 142)
        Me.lblDM.Name = "lblDM"
        Me.lblDM.Size = New System.Drawing.Size(120, 22)
        Me.lblDM.TabIndex = 105
        Me.lblDM.Text = "ＤＭフラグ :"
        Me.lblDM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDM.Visible = False
        '
        'lbl性別コメント
        '
        Me.lbl性別コメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別コメント.ForeColor = System.Drawing.Color.Blue
        Me.lbl性別コメント.Location = New System.Drawing.Point(756, 116)
        Me.lbl性別コメント.Name = "lbl性別コメント"
        Me.lbl性別コメント.Size = New System.Drawing.Size(150, 20)
        Me.lbl性別コメント.TabIndex = 103
        Me.lbl性別コメント.Text = "1:女性,2:男性,3:法人"
        Me.lbl性別コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt性別
        '
        Me.txt性別.AcceptsReturn = True
        Me.txt性別.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt性別.HideSelection = False
        Me.txt性別.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt性別.Location = New System.Drawing.Point(729, 115)
        Me.txt性別.MaxLength = 1
        Me.txt性別.Name = "txt性別"
        Me.txt性別.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txt性別.NnsDecimal = 0
        Me.txt性別.NnsDefault = ""
        Me.txt性別.NnsErrValue = False
        Me.txt性別.NnsExitCheck = True
        Me.txt性別.NnsFormat = "0"
        Me.txt性別.NnsMaxByte = 1
        Me.txt性別.NnsMaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.txt性別.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt性別.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.INTEGER_POSITIVE
        Me.txt性別.NnsMsg = "入力は 1：女性、2：男性、3:法人です。"
        Me.txt性別.NnsNextFocus = False
        Me.txt性別.NnsOnlyChar = ""
        Me.txt性別.NnsSelAll = True
        Me.txt性別.Nnsﾏｲﾅｽ = False
        Me.txt性別.Size = New System.Drawing.Size(21, 22)
        Me.txt性別.TabIndex = 100
        Me.txt性別.Tag = "28"
        Me.txt性別.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt生年月日
        '
        Me.txt生年月日.AcceptsReturn = True
        Me.txt生年月日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生年月日.HideSelection = False
        Me.txt生年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt生年月日.Location = New System.Drawing.Point(732, 88)
        Me.txt生年月日.MaxLength = 10
        Me.txt生年月日.Name = "txt生年月日"
        Me.txt生年月日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txt生年月日.NnsDecimal = 0
        Me.txt生年月日.NnsDefault = ""
        Me.txt生年月日.NnsErrValue = False
        Me.txt生年月日.NnsExitCheck = True
        Me.txt生年月日.NnsFormat = "0000/00/00"
        Me.txt生年月日.NnsMaxByte = 10
        Me.txt生年月日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt生年月日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt生年月日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt生年月日.NnsMsg = "入力は日付です。"
        Me.txt生年月日.NnsNextFocus = False
        Me.txt生年月日.NnsOnlyChar = ""
        Me.txt生年月日.NnsSelAll = True
        Me.txt生年月日.Nnsﾏｲﾅｽ = False
        Me.txt生年月日.Size = New System.Drawing.Size(90, 22)
        Me.txt生年月日.TabIndex = 99
        Me.txt生年月日.Tag = "27"
        Me.txt生年月日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl性別
        '
        Me.lbl性別.BackColor = System.Drawing.Color.Transparent
        Me.lbl性別.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別.Location = New System.Drawing.Point(561, 115)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(120, 22)
        Me.lbl性別.TabIndex = 102
        Me.lbl性別.Text = "性別 :"
        Me.lbl性別.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl生年月日
        '
        Me.lbl生年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日.Location = New System.Drawing.Point(564, 87)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(120, 22)
        Me.lbl生年月日.TabIndex = 101
        Me.lbl生年月日.Text = "生年月日 :"
        Me.lbl生年月日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt備考
        '
        Me.txt備考.AcceptsReturn = True
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考.HideSelection = False
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考.Location = New System.Drawing.Point(140, 328)
        Me.txt備考.MaxLength = 60
        Me.txt備考.Name = "txt備考"
        Me.txt備考.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.CHAR_ALL
        Me.txt備考.NnsDecimal = 0
        Me.txt備考.NnsDefault = ""
        Me.txt備考.NnsErrValue = False
        Me.txt備考.NnsExitCheck = True
        Me.txt備考.NnsFormat = ""
        Me.txt備考.NnsMaxByte = 60
        Me.txt備考.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NONE
        Me.txt備考.NnsMsg = "入力は半角60文字以内です。"
        Me.txt備考.NnsNextFocus = False
        Me.txt備考.NnsOnlyChar = ""
        Me.txt備考.NnsSelAll = True
        Me.txt備考.Nnsﾏｲﾅｽ = False
        Me.txt備考.Size = New System.Drawing.Size(500, 22)
        Me.txt備考.TabIndex = 98
        Me.txt備考.Tag = "56"
        '
        'lbl備考
        '
        Me.lbl備考.BackColor = System.Drawing.Color.Transparent
        Me.lbl備考.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.Location = New System.Drawing.Point(8, 328)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(120, 22)
        Me.lbl備考.TabIndex = 97
        Me.lbl備考.Text = "備考 :"
        Me.lbl備考.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt有効日
        '
        Me.txt有効日.AcceptsReturn = True
        Me.txt有効日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt有効日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効日.HideSelection = False
        Me.txt有効日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt有効日.Location = New System.Drawing.Point(728, 60)
        Me.txt有効日.MaxLength = 10
        Me.txt有効日.Name = "txt有効日"
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
    End Sub

End Class
