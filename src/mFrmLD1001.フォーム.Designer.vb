Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで必要です。 "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        '
        'NnsTextBox7
        '
        Me.NnsTextBox7.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric_Mode
        Me.NnsTextBox7.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox7.NnsNextFocus = True
        Me.NnsTextBox7.NnsOnlyChar = ""
        Me.NnsTextBox7.NnsSelAll = True
        Me.NnsTextBox7.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox7.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox7.TabIndex = 52
        Me.NnsTextBox7.Tag = "59"
        Me.NnsTextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox8
        '
        Me.NnsTextBox8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox8.HideSelection = False
        Me.NnsTextBox8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox8.Location = New System.Drawing.Point(234, 195)
        Me.NnsTextBox8.MaxLength = 10
        Me.NnsTextBox8.Name = "NnsTextBox8"
        Me.NnsTextBox8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NO_HANKAKU
        Me.NnsTextBox8.NnsDecimal = 0
        Me.NnsTextBox8.NnsDefault = ""
        Me.NnsTextBox8.NnsErrValue = False
        Me.NnsTextBox8.NnsExitCheck = True
        Me.NnsTextBox8.NnsFormat = "0000/00/00"
        Me.NnsTextBox8.NnsMaxByte = 8
        Me.NnsTextBox8.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric_Mode
        Me.NnsTextBox8.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox8.NnsNextFocus = True
        Me.NnsTextBox8.NnsOnlyChar = ""
        Me.NnsTextBox8.NnsSelAll = True
        Me.NnsTextBox8.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox8.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox8.TabIndex = 51
        Me.NnsTextBox8.Tag = "58"
        Me.NnsTextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox9
        '
        Me.NnsTextBox9.AcceptsReturn = True
        Me.NnsTextBox9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox9.HideSelection = False
        Me.NnsTextBox9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox9.Location = New System.Drawing.Point(234, 167)
        Me.NnsTextBox9.MaxLength = 10
        Me.NnsTextBox9.Name = "NnsTextBox9"
        Me.NnsTextBox9.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NO_HANKAKU
        Me.NnsTextBox9.NnsDecimal = 0
        Me.NnsTextBox9.NnsDefault = ""
        Me.NnsTextBox9.NnsErrValue = False
        Me.NnsTextBox9.NnsExitCheck = True
        Me.NnsTextBox9.NnsFormat = "###,##0.00"
        Me.NnsTextBox9.NnsMaxByte = 8
        Me.NnsTextBox9.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.NnsTextBox9.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox9.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Decimal_Mode
        Me.NnsTextBox9.NnsMsg = "入力は 0-999999.99 です。"
        Me.NnsTextBox9.NnsNextFocus = True
        Me.NnsTextBox9.NnsOnlyChar = ""
        Me.NnsTextBox9.NnsSelAll = True
        Me.NnsTextBox9.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox9.Size = New System.Drawing.Size(79, 22)
        Me.NnsTextBox9.TabIndex = 50
        Me.NnsTextBox9.Tag = "57"
        Me.NnsTextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox10
        '
        Me.NnsTextBox10.AcceptsReturn = True
        Me.NnsTextBox10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox10.HideSelection = False
        Me.NnsTextBox10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox10.Location = New System.Drawing.Point(234, 136)
        Me.NnsTextBox10.MaxLength = 10
        Me.NnsTextBox10.Name = "NnsTextBox10"
        Me.NnsTextBox10.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NO_HANKAKU
        Me.NnsTextBox10.NnsDecimal = 0
        Me.NnsTextBox10.NnsDefault = ""
        Me.NnsTextBox10.NnsErrValue = False
        Me.NnsTextBox10.NnsExitCheck = True
        Me.NnsTextBox10.NnsFormat = "###,##0.00"
        Me.NnsTextBox10.NnsMaxByte = 8
        Me.NnsTextBox10.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.NnsTextBox10.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox10.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Decimal_Mode
        Me.NnsTextBox10.NnsMsg = "入力は 0-999999.99 です。"
        Me.NnsTextBox10.NnsNextFocus = True
        Me.NnsTextBox10.NnsOnlyChar = ""
        Me.NnsTextBox10.NnsSelAll = True
        Me.NnsTextBox10.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox10.Size = New System.Drawing.Size(21, 22)
        Me.NnsTextBox10.TabIndex = 49
        Me.NnsTextBox10.Tag = "56"
        Me.NnsTextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox11
        '
        Me.NnsTextBox11.AcceptsReturn = True
        Me.NnsTextBox11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox11.HideSelection = False
        Me.NnsTextBox11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox11.Location = New System.Drawing.Point(234, 103)
        Me.NnsTextBox11.MaxLength = 7
        Me.NnsTextBox11.Name = "NnsTextBox11"
        Me.NnsTextBox11.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NO_HANKAKU
        Me.NnsTextBox11.NnsDecimal = 0
        Me.NnsTextBox11.NnsDefault = ""
        Me.NnsTextBox11.NnsErrValue = False
        Me.NnsTextBox11.NnsExitCheck = True
        Me.NnsTextBox11.NnsFormat = "###,##0"
        Me.NnsTextBox11.NnsMaxByte = 6
        Me.NnsTextBox11.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NnsTextBox11.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox11.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Decimal_Mode
        Me.NnsTextBox11.NnsMsg = "入力は 0-999999 です。"
        Me.NnsTextBox11.NnsNextFocus = True
        Me.NnsTextBox11.NnsOnlyChar = ""
        Me.NnsTextBox11.NnsSelAll = True
        Me.NnsTextBox11.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox11.Size = New System.Drawing.Size(21, 22)
        Me.NnsTextBox11.TabIndex = 48
        Me.NnsTextBox11.Tag = "55"
        Me.NnsTextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox12
        '
        Me.NnsTextBox12.AcceptsReturn = True
        Me.NnsTextBox12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox12.HideSelection = False
        Me.NnsTextBox12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox12.Location = New System.Drawing.Point(234, 72)
        Me.NnsTextBox12.MaxLength = 1
        Me.NnsTextBox12.Name = "NnsTextBox12"
        Me.NnsTextBox12.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NO_HANKAKU
        Me.NnsTextBox12.NnsDecimal = 0
        Me.NnsTextBox12.NnsDefault = ""
        Me.NnsTextBox12.NnsErrValue = False
        Me.NnsTextBox12.NnsExitCheck = True
        Me.NnsTextBox12.NnsFormat = ""
        Me.NnsTextBox12.NnsMaxByte = 1
        Me.NnsTextBox12.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NnsTextBox12.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox12.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Decimal_Mode
        Me.NnsTextBox12.NnsMsg = "入力は 0,1 です。"
        Me.NnsTextBox12.NnsNextFocus = True
        Me.NnsTextBox12.NnsOnlyChar = ""
        Me.NnsTextBox12.NnsSelAll = True
        Me.NnsTextBox12.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox12.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox12.TabIndex = 47
        Me.NnsTextBox12.Tag = "54"
        Me.NnsTextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(507, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 22)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "自由区分－１ :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(76, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 22)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "ランク :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(76, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 22)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "地区 :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(76, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 22)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "結婚 :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(76, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 22)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "性別 :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(76, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 22)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "生年月日 :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(41, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 22)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "顧客名 :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 589)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(996, 24)
        Me.lblMemo1.TabIndex = 3
        Me.lblMemo1.Text = "店舗コードを入力してください　１－９９９"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mFrmLD1001
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.FrmKey)
        Me.Controls.Add(Me.Tab顧客)
        Me.KeyPreview = True
        Me.Name = "mFrmLD1001"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LD1001 顧客マスターメンテナンス"
        Me.Tab顧客.ResumeLayout(False)
        Me.tabメイン.ResumeLayout(False)
        Me.tabメイン.PerformLayout()
        Me.tab属性.ResumeLayout(False)
        Me.tab属性.PerformLayout()
        Me.tab売掛.ResumeLayout(False)
        Me.tab売掛.PerformLayout()
        Me.tabその他.ResumeLayout(False)
        Me.tabその他.PerformLayout()
        Me.FrmKey.ResumeLayout(False)
        Me.FrmKey.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
