<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KanjaHoshuf01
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KanjaHoshuf01))
        Me.mglMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.tbaMenu = New System.Windows.Forms.ToolBar()
        Me.tbaMenuEnd = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuSp1 = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuAdd = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuUpd = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuDel = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuSp2 = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuClr = New System.Windows.Forms.ToolBarButton()
        Me.tbaMenuExe = New System.Windows.Forms.ToolBarButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdKanjaIdSel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlSeibetsu = New System.Windows.Forms.Panel()
        Me.optWoman = New System.Windows.Forms.RadioButton()
        Me.optMan = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkEndKbn = New System.Windows.Forms.CheckBox()
        Me.pnlEnd = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblShori = New System.Windows.Forms.Label()
        Me.cmdKanjaStart = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblKanjaStart = New System.Windows.Forms.Label()
        Me.uctShogaimei = New ShogaiHyoka.UserCtrl.RestrictedTextBox()
        Me.uctByomei = New ShogaiHyoka.UserCtrl.RestrictedTextBox()
        Me.ucnEndNenrei = New ShogaiHyoka.UserCtrl.NumericTextBox()
        Me.ucdEndYmd = New ShogaiHyoka.UserCtrl.DateTextBox()
        Me.ucdKoshinYmd = New ShogaiHyoka.UserCtrl.DateTextBox()
        Me.ucdTorokuYmd = New ShogaiHyoka.UserCtrl.DateTextBox()
        Me.uctKanjaKana = New ShogaiHyoka.UserCtrl.RestrictedTextBox()
        Me.ucnNenrei = New ShogaiHyoka.UserCtrl.NumericTextBox()
        Me.ucdBirthYmd = New ShogaiHyoka.UserCtrl.DateTextBox()
        Me.uctKanjaNm = New ShogaiHyoka.UserCtrl.RestrictedTextBox()
        Me.uctKanjaId = New ShogaiHyoka.UserCtrl.RestrictedTextBox()
        Me.pnlSeibetsu.SuspendLayout()
        Me.pnlEnd.SuspendLayout()
        Me.SuspendLayout()
        '
        'mglMenu
        '
        Me.mglMenu.ImageStream = CType(resources.GetObject("mglMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.mglMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.mglMenu.Images.SetKeyName(0, "Menu_End.ico")
        Me.mglMenu.Images.SetKeyName(1, "Menu_ADD.ico")
        Me.mglMenu.Images.SetKeyName(2, "Menu_UPD.ico")
        Me.mglMenu.Images.SetKeyName(3, "Menu_DEL.ico")
        Me.mglMenu.Images.SetKeyName(4, "Menu_Clr.ico")
        Me.mglMenu.Images.SetKeyName(5, "Menu_Save.ico")
        Me.mglMenu.Images.SetKeyName(6, "Menu_Select.ico")
        '
        'tbaMenu
        '
        Me.tbaMenu.AutoSize = False
        Me.tbaMenu.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbaMenuEnd, Me.tbaMenuSp1, Me.tbaMenuAdd, Me.tbaMenuUpd, Me.tbaMenuDel, Me.tbaMenuSp2, Me.tbaMenuClr, Me.tbaMenuExe})
        Me.tbaMenu.DropDownArrows = True
        Me.tbaMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbaMenu.ImageList = Me.mglMenu
        Me.tbaMenu.Location = New System.Drawing.Point(0, 0)
        Me.tbaMenu.Name = "tbaMenu"
        Me.tbaMenu.ShowToolTips = True
        Me.tbaMenu.Size = New System.Drawing.Size(929, 56)
        Me.tbaMenu.TabIndex = 46
        '
        'tbaMenuEnd
        '
        Me.tbaMenuEnd.ImageIndex = 0
        Me.tbaMenuEnd.Name = "tbaMenuEnd"
        Me.tbaMenuEnd.Text = "終了"
        Me.tbaMenuEnd.ToolTipText = "入力を終了します"
        '
        'tbaMenuSp1
        '
        Me.tbaMenuSp1.Name = "tbaMenuSp1"
        Me.tbaMenuSp1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuAdd
        '
        Me.tbaMenuAdd.ImageIndex = 1
        Me.tbaMenuAdd.Name = "tbaMenuAdd"
        Me.tbaMenuAdd.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuAdd.Text = "新規"
        '
        'tbaMenuUpd
        '
        Me.tbaMenuUpd.ImageIndex = 2
        Me.tbaMenuUpd.Name = "tbaMenuUpd"
        Me.tbaMenuUpd.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuUpd.Text = "変更"
        '
        'tbaMenuDel
        '
        Me.tbaMenuDel.ImageIndex = 3
        Me.tbaMenuDel.Name = "tbaMenuDel"
        Me.tbaMenuDel.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuDel.Text = "削除"
        '
        'tbaMenuSp2
        '
        Me.tbaMenuSp2.Name = "tbaMenuSp2"
        Me.tbaMenuSp2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuClr
        '
        Me.tbaMenuClr.ImageIndex = 4
        Me.tbaMenuClr.Name = "tbaMenuClr"
        Me.tbaMenuClr.Text = "ｸﾘｱ"
        '
        'tbaMenuExe
        '
        Me.tbaMenuExe.ImageIndex = 5
        Me.tbaMenuExe.Name = "tbaMenuExe"
        Me.tbaMenuExe.Text = "保存"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "患者ＩＤ"
        '
        'cmdKanjaIdSel
        '
        Me.cmdKanjaIdSel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanjaIdSel.Location = New System.Drawing.Point(165, 80)
        Me.cmdKanjaIdSel.Name = "cmdKanjaIdSel"
        Me.cmdKanjaIdSel.Size = New System.Drawing.Size(90, 23)
        Me.cmdKanjaIdSel.TabIndex = 49
        Me.cmdKanjaIdSel.TabStop = False
        Me.cmdKanjaIdSel.Text = "患者IDの検索"
        Me.cmdKanjaIdSel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "氏名"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 251)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "生年月日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(218, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "(今日現在"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(347, 255)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "歳）"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(29, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "性別"
        '
        'pnlSeibetsu
        '
        Me.pnlSeibetsu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeibetsu.Controls.Add(Me.optWoman)
        Me.pnlSeibetsu.Controls.Add(Me.optMan)
        Me.pnlSeibetsu.Location = New System.Drawing.Point(107, 211)
        Me.pnlSeibetsu.Name = "pnlSeibetsu"
        Me.pnlSeibetsu.Size = New System.Drawing.Size(135, 27)
        Me.pnlSeibetsu.TabIndex = 304
        '
        'optWoman
        '
        Me.optWoman.AutoSize = True
        Me.optWoman.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optWoman.Location = New System.Drawing.Point(79, 4)
        Me.optWoman.Name = "optWoman"
        Me.optWoman.Size = New System.Drawing.Size(53, 17)
        Me.optWoman.TabIndex = 296
        Me.optWoman.Tag = "CL"
        Me.optWoman.Text = "女性"
        Me.optWoman.UseVisualStyleBackColor = True
        '
        'optMan
        '
        Me.optMan.AutoSize = True
        Me.optMan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMan.Location = New System.Drawing.Point(13, 4)
        Me.optMan.Name = "optMan"
        Me.optMan.Size = New System.Drawing.Size(53, 17)
        Me.optMan.TabIndex = 295
        Me.optMan.Tag = "CL"
        Me.optMan.Text = "男性"
        Me.optMan.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(29, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 306
        Me.Label7.Text = "カナ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(367, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 309
        Me.Label8.Text = "登録日"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(527, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 311
        Me.Label9.Text = "更新日"
        '
        'chkEndKbn
        '
        Me.chkEndKbn.AutoSize = True
        Me.chkEndKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkEndKbn.Location = New System.Drawing.Point(110, 347)
        Me.chkEndKbn.Name = "chkEndKbn"
        Me.chkEndKbn.Size = New System.Drawing.Size(91, 20)
        Me.chkEndKbn.TabIndex = 312
        Me.chkEndKbn.Tag = "CL"
        Me.chkEndKbn.Text = "調査終了"
        Me.chkEndKbn.UseVisualStyleBackColor = True
        '
        'pnlEnd
        '
        Me.pnlEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEnd.Controls.Add(Me.Label11)
        Me.pnlEnd.Controls.Add(Me.Label12)
        Me.pnlEnd.Controls.Add(Me.ucnEndNenrei)
        Me.pnlEnd.Controls.Add(Me.Label10)
        Me.pnlEnd.Controls.Add(Me.ucdEndYmd)
        Me.pnlEnd.Location = New System.Drawing.Point(110, 373)
        Me.pnlEnd.Name = "pnlEnd"
        Me.pnlEnd.Size = New System.Drawing.Size(412, 37)
        Me.pnlEnd.TabIndex = 318
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(353, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 322
        Me.Label11.Text = "歳）"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(213, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 321
        Me.Label12.Text = "(調査終了時"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 319
        Me.Label10.Text = "調査終了日"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(29, 315)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 359
        Me.Label16.Text = "障害名"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(29, 285)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 358
        Me.Label17.Text = "病名"
        '
        'lblShori
        '
        Me.lblShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShori.ForeColor = System.Drawing.Color.Blue
        Me.lblShori.Location = New System.Drawing.Point(733, 9)
        Me.lblShori.Name = "lblShori"
        Me.lblShori.Size = New System.Drawing.Size(177, 47)
        Me.lblShori.TabIndex = 387
        Me.lblShori.Tag = ""
        Me.lblShori.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdKanjaStart
        '
        Me.cmdKanjaStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanjaStart.Location = New System.Drawing.Point(258, 80)
        Me.cmdKanjaStart.Name = "cmdKanjaStart"
        Me.cmdKanjaStart.Size = New System.Drawing.Size(93, 23)
        Me.cmdKanjaStart.TabIndex = 388
        Me.cmdKanjaStart.TabStop = False
        Me.cmdKanjaStart.Text = "入力開始"
        Me.cmdKanjaStart.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(368, 106)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(382, 12)
        Me.Label13.TabIndex = 389
        Me.Label13.Text = "※登録日はデータの初回登録日、更新日はデータの前回更新日を表示します。"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(405, 203)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(426, 72)
        Me.Label14.TabIndex = 390
        Me.Label14.Text = "※生年月日は以下の仕様で入力して下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & _
            "(1) 年は西暦４桁で入力して下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "(2) 月、日が１桁の場合は頭にゼロを付けて下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "(3) 日付は数値のみを連続して入力し" & _
            "て下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & " (例:昭和25年1月5日生まれ)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   " & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "入力は19500105と入力して下さい。(年、月、日のセパレータは自動で付加されます)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(530, 378)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(305, 24)
        Me.Label15.TabIndex = 391
        Me.Label15.Text = "※調査終了の項目は新規で設定できません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(12288) & " 設定する場合は一旦保存した後に変更で呼び出し" & _
            "て下さい。"
        '
        'lblKanjaStart
        '
        Me.lblKanjaStart.AutoSize = True
        Me.lblKanjaStart.Location = New System.Drawing.Point(265, 63)
        Me.lblKanjaStart.Name = "lblKanjaStart"
        Me.lblKanjaStart.Size = New System.Drawing.Size(273, 12)
        Me.lblKanjaStart.TabIndex = 396
        Me.lblKanjaStart.Text = "患者ＩＤを入力し、「入力開始」ボタンをクリックして下さい。"
        '
        'uctShogaimei
        '
        Me.uctShogaimei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctShogaimei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctShogaimei.Location = New System.Drawing.Point(107, 312)
        Me.uctShogaimei.MaxLength = 100
        Me.uctShogaimei.Name = "uctShogaimei"
        Me.uctShogaimei.Size = New System.Drawing.Size(808, 23)
        Me.uctShogaimei.TabIndex = 361
        Me.uctShogaimei.TabStop = False
        Me.uctShogaimei.Tag = "CL"
        Me.uctShogaimei.ucAlphaB = True
        Me.uctShogaimei.ucAlphaS = True
        Me.uctShogaimei.ucBeep = False
        Me.uctShogaimei.ucFocusColor = System.Drawing.Color.Empty
        Me.uctShogaimei.ucFocusFontStyleBold = False
        Me.uctShogaimei.ucKana = True
        Me.uctShogaimei.FullWidthAllowed = True
        Me.uctShogaimei.ucKigou = "-_'"
        Me.uctShogaimei.ucMaxLengthB = True
        Me.uctShogaimei.ucNum = True
        Me.uctShogaimei.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctShogaimei.ucZeroFill = False
        '
        'uctByomei
        '
        Me.uctByomei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctByomei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctByomei.Location = New System.Drawing.Point(107, 282)
        Me.uctByomei.MaxLength = 100
        Me.uctByomei.Name = "uctByomei"
        Me.uctByomei.Size = New System.Drawing.Size(808, 23)
        Me.uctByomei.TabIndex = 360
        Me.uctByomei.TabStop = False
        Me.uctByomei.Tag = "CL"
        Me.uctByomei.ucAlphaB = True
        Me.uctByomei.ucAlphaS = True
        Me.uctByomei.ucBeep = False
        Me.uctByomei.ucFocusColor = System.Drawing.Color.Empty
        Me.uctByomei.ucFocusFontStyleBold = False
        Me.uctByomei.ucKana = True
        Me.uctByomei.FullWidthAllowed = True
        Me.uctByomei.ucKigou = "-_'"
        Me.uctByomei.ucMaxLengthB = True
        Me.uctByomei.ucNum = True
        Me.uctByomei.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctByomei.ucZeroFill = False
        '
        'ucnEndNenrei
        '
        Me.ucnEndNenrei.BackColor = System.Drawing.SystemColors.Control
        Me.ucnEndNenrei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucnEndNenrei.Location = New System.Drawing.Point(310, 5)
        Me.ucnEndNenrei.Name = "ucnEndNenrei"
        Me.ucnEndNenrei.ReadOnly = True
        Me.ucnEndNenrei.Size = New System.Drawing.Size(37, 23)
        Me.ucnEndNenrei.TabIndex = 320
        Me.ucnEndNenrei.TabStop = False
        Me.ucnEndNenrei.Tag = "CL"
        Me.ucnEndNenrei.Text = "0"
        Me.ucnEndNenrei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ucnEndNenrei.ucBeep = False
        Me.ucnEndNenrei.ucComma = False
        Me.ucnEndNenrei.ucEmptToZero = True
        Me.ucnEndNenrei.ucFocusColor = System.Drawing.SystemColors.Control
        Me.ucnEndNenrei.ucFocusFontStyleBold = False
        Me.ucnEndNenrei.ucMax値 = CType(200, Long)
        Me.ucnEndNenrei.ucMin値 = CType(0, Long)
        Me.ucnEndNenrei.ucReadOnlyColor = System.Drawing.SystemColors.Control
        '
        'ucdEndYmd
        '
        Me.ucdEndYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdEndYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdEndYmd.Location = New System.Drawing.Point(110, 6)
        Me.ucdEndYmd.Mask = "0000/00/00"
        Me.ucdEndYmd.Name = "ucdEndYmd"
        Me.ucdEndYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdEndYmd.TabIndex = 318
        Me.ucdEndYmd.TabStop = False
        Me.ucdEndYmd.Tag = "CL"
        Me.ucdEndYmd.ucBeep = False
        Me.ucdEndYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdEndYmd.ucFocusFontStyleBold = False
        Me.ucdEndYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdEndYmd.ValidatingType = GetType(Date)
        '
        'ucdKoshinYmd
        '
        Me.ucdKoshinYmd.BackColor = System.Drawing.SystemColors.Control
        Me.ucdKoshinYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdKoshinYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdKoshinYmd.Location = New System.Drawing.Point(588, 80)
        Me.ucdKoshinYmd.Mask = "0000/00/00"
        Me.ucdKoshinYmd.Name = "ucdKoshinYmd"
        Me.ucdKoshinYmd.ReadOnly = True
        Me.ucdKoshinYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdKoshinYmd.TabIndex = 310
        Me.ucdKoshinYmd.TabStop = False
        Me.ucdKoshinYmd.Tag = "CL"
        Me.ucdKoshinYmd.ucBeep = False
        Me.ucdKoshinYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdKoshinYmd.ucFocusFontStyleBold = False
        Me.ucdKoshinYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdKoshinYmd.ValidatingType = GetType(Date)
        '
        'ucdTorokuYmd
        '
        Me.ucdTorokuYmd.BackColor = System.Drawing.SystemColors.Control
        Me.ucdTorokuYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdTorokuYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdTorokuYmd.Location = New System.Drawing.Point(428, 80)
        Me.ucdTorokuYmd.Mask = "0000/00/00"
        Me.ucdTorokuYmd.Name = "ucdTorokuYmd"
        Me.ucdTorokuYmd.ReadOnly = True
        Me.ucdTorokuYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdTorokuYmd.TabIndex = 308
        Me.ucdTorokuYmd.TabStop = False
        Me.ucdTorokuYmd.Tag = "CL"
        Me.ucdTorokuYmd.ucBeep = False
        Me.ucdTorokuYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdTorokuYmd.ucFocusFontStyleBold = False
        Me.ucdTorokuYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdTorokuYmd.ValidatingType = GetType(Date)
        '
        'uctKanjaKana
        '
        Me.uctKanjaKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.uctKanjaKana.Location = New System.Drawing.Point(107, 179)
        Me.uctKanjaKana.MaxLength = 30
        Me.uctKanjaKana.Name = "uctKanjaKana"
        Me.uctKanjaKana.Size = New System.Drawing.Size(252, 23)
        Me.uctKanjaKana.TabIndex = 305
        Me.uctKanjaKana.TabStop = False
        Me.uctKanjaKana.Tag = "CL"
        Me.uctKanjaKana.ucAlphaB = True
        Me.uctKanjaKana.ucAlphaS = True
        Me.uctKanjaKana.ucBeep = False
        Me.uctKanjaKana.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaKana.ucFocusFontStyleBold = False
        Me.uctKanjaKana.ucKana = True
        Me.uctKanjaKana.FullWidthAllowed = False
        Me.uctKanjaKana.ucKigou = ""
        Me.uctKanjaKana.ucMaxLengthB = True
        Me.uctKanjaKana.ucNum = True
        Me.uctKanjaKana.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaKana.ucZeroFill = False
        '
        'ucnNenrei
        '
        Me.ucnNenrei.BackColor = System.Drawing.SystemColors.Control
        Me.ucnNenrei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucnNenrei.Location = New System.Drawing.Point(304, 251)
        Me.ucnNenrei.Name = "ucnNenrei"
        Me.ucnNenrei.ReadOnly = True
        Me.ucnNenrei.Size = New System.Drawing.Size(37, 23)
        Me.ucnNenrei.TabIndex = 54
        Me.ucnNenrei.TabStop = False
        Me.ucnNenrei.Tag = "CL"
        Me.ucnNenrei.Text = "0"
        Me.ucnNenrei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ucnNenrei.ucBeep = False
        Me.ucnNenrei.ucComma = False
        Me.ucnNenrei.ucEmptToZero = True
        Me.ucnNenrei.ucFocusColor = System.Drawing.SystemColors.Control
        Me.ucnNenrei.ucFocusFontStyleBold = False
        Me.ucnNenrei.ucMax値 = CType(200, Long)
        Me.ucnNenrei.ucMin値 = CType(0, Long)
        Me.ucnNenrei.ucReadOnlyColor = System.Drawing.SystemColors.Control
        '
        'ucdBirthYmd
        '
        Me.ucdBirthYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdBirthYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdBirthYmd.Location = New System.Drawing.Point(107, 248)
        Me.ucdBirthYmd.Mask = "0000/00/00"
        Me.ucdBirthYmd.Name = "ucdBirthYmd"
        Me.ucdBirthYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdBirthYmd.TabIndex = 52
        Me.ucdBirthYmd.TabStop = False
        Me.ucdBirthYmd.Tag = "CL"
        Me.ucdBirthYmd.ucBeep = False
        Me.ucdBirthYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdBirthYmd.ucFocusFontStyleBold = False
        Me.ucdBirthYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdBirthYmd.ValidatingType = GetType(Date)
        '
        'uctKanjaNm
        '
        Me.uctKanjaNm.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaNm.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctKanjaNm.Location = New System.Drawing.Point(107, 149)
        Me.uctKanjaNm.MaxLength = 50
        Me.uctKanjaNm.Name = "uctKanjaNm"
        Me.uctKanjaNm.Size = New System.Drawing.Size(412, 23)
        Me.uctKanjaNm.TabIndex = 50
        Me.uctKanjaNm.TabStop = False
        Me.uctKanjaNm.Tag = "CL"
        Me.uctKanjaNm.ucAlphaB = True
        Me.uctKanjaNm.ucAlphaS = True
        Me.uctKanjaNm.ucBeep = False
        Me.uctKanjaNm.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaNm.ucFocusFontStyleBold = False
        Me.uctKanjaNm.ucKana = True
        Me.uctKanjaNm.FullWidthAllowed = True
        Me.uctKanjaNm.ucKigou = ""
        Me.uctKanjaNm.ucMaxLengthB = True
        Me.uctKanjaNm.ucNum = True
        Me.uctKanjaNm.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaNm.ucZeroFill = False
        '
        'uctKanjaId
        '
        Me.uctKanjaId.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaId.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.uctKanjaId.Location = New System.Drawing.Point(107, 80)
        Me.uctKanjaId.MaxLength = 6
        Me.uctKanjaId.Name = "uctKanjaId"
        Me.uctKanjaId.Size = New System.Drawing.Size(56, 23)
        Me.uctKanjaId.TabIndex = 47
        Me.uctKanjaId.TabStop = False
        Me.uctKanjaId.Tag = "CL"
        Me.uctKanjaId.ucAlphaB = True
        Me.uctKanjaId.ucAlphaS = True
        Me.uctKanjaId.ucBeep = False
        Me.uctKanjaId.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaId.ucFocusFontStyleBold = False
        Me.uctKanjaId.ucKana = False
        Me.uctKanjaId.FullWidthAllowed = False
        Me.uctKanjaId.ucKigou = "-"
        Me.uctKanjaId.ucMaxLengthB = True
        Me.uctKanjaId.ucNum = True
        Me.uctKanjaId.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaId.ucZeroFill = False
        '
        'KanjaHoshuf01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(929, 417)
        Me.Controls.Add(Me.lblKanjaStart)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmdKanjaStart)
        Me.Controls.Add(Me.lblShori)
        Me.Controls.Add(Me.uctShogaimei)
        Me.Controls.Add(Me.uctByomei)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.pnlEnd)
        Me.Controls.Add(Me.chkEndKbn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ucdKoshinYmd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ucdTorokuYmd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.uctKanjaKana)
        Me.Controls.Add(Me.pnlSeibetsu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ucnNenrei)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ucdBirthYmd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.uctKanjaNm)
        Me.Controls.Add(Me.cmdKanjaIdSel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.uctKanjaId)
        Me.Controls.Add(Me.tbaMenu)
        Me.Name = "KanjaHoshuf01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "患者ＩＤの登録"
        Me.pnlSeibetsu.ResumeLayout(False)
        Me.pnlSeibetsu.PerformLayout()
        Me.pnlEnd.ResumeLayout(False)
        Me.pnlEnd.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mglMenu As System.Windows.Forms.ImageList
    Friend WithEvents tbaMenu As System.Windows.Forms.ToolBar
    Friend WithEvents tbaMenuEnd As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSp1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuAdd As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuUpd As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuDel As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSp2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuClr As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuExe As System.Windows.Forms.ToolBarButton
    Friend WithEvents uctKanjaId As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdKanjaIdSel As System.Windows.Forms.Button
    Friend WithEvents uctKanjaNm As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ucdBirthYmd As ShogaiHyoka.UserCtrl.DateTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ucnNenrei As ShogaiHyoka.UserCtrl.NumericTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlSeibetsu As System.Windows.Forms.Panel
    Friend WithEvents optWoman As System.Windows.Forms.RadioButton
    Friend WithEvents optMan As System.Windows.Forms.RadioButton
    Friend WithEvents uctKanjaKana As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ucdTorokuYmd As ShogaiHyoka.UserCtrl.DateTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ucdKoshinYmd As ShogaiHyoka.UserCtrl.DateTextBox
    Friend WithEvents chkEndKbn As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEnd As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ucnEndNenrei As ShogaiHyoka.UserCtrl.NumericTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ucdEndYmd As ShogaiHyoka.UserCtrl.DateTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents uctByomei As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents uctShogaimei As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents lblShori As System.Windows.Forms.Label
    Friend WithEvents cmdKanjaStart As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblKanjaStart As System.Windows.Forms.Label
End Class
