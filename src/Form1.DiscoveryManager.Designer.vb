Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        'KryptonCheckButton22
        KryptonCheckButton22.Values.Image = CType(resources.GetObject("KryptonCheckButton22.Values.Image"), System.Drawing.Image)
        KryptonCheckButton22.Values.Text = ""
        'KryptonCheckButton21
        KryptonCheckButton21.Checked = True
        KryptonCheckButton21.Location = New System.Drawing.Point(468, 74)
        KryptonCheckButton21.Name = "KryptonCheckButton21"
        KryptonCheckButton21.Size = New System.Drawing.Size(63, 76)
        KryptonCheckButton21.TabIndex = 0
        KryptonCheckButton21.TabStop = False
        KryptonCheckButton21.Values.Image = CType(resources.GetObject("KryptonCheckButton21.Values.Image"), System.Drawing.Image)
        KryptonCheckButton21.Values.Text = ""
        'KryptonPanel12
        KryptonPanel12.Location = New System.Drawing.Point(22, 74)
        KryptonPanel12.Name = "KryptonPanel12"
        KryptonPanel12.Panel.Controls.Add(panZpráva)
        KryptonPanel12.Panel.Controls.Add(pbImage)
        KryptonPanel12.Size = New System.Drawing.Size(440, 247)
        KryptonPanel12.TabIndex = 0
        'panZpráva
        panZpráva.Controls.Add(KryptonButton4)
        panZpráva.Controls.Add(rtboxMess)
        panZpráva.Controls.Add(KryptonLabel35)
        panZpráva.Location = New System.Drawing.Point(7, 7)
        panZpráva.Name = "panZpráva"
        panZpráva.Size = New System.Drawing.Size(424, 231)
        panZpráva.TabIndex = 3
        panZpráva.Visible = False
        'KryptonButton4
        KryptonButton4.Location = New System.Drawing.Point(29, 190)
        KryptonButton4.Name = "KryptonButton4"
        KryptonButton4.Size = New System.Drawing.Size(367, 25)
        KryptonButton4.TabIndex = 24
        KryptonButton4.TabStop = False
        KryptonButton4.Values.Text = "OK"
        'rtboxMess
        rtboxMess.Location = New System.Drawing.Point(29, 61)
        rtboxMess.Name = "rtboxMess"
        rtboxMess.ReadOnly = True
        rtboxMess.Size = New System.Drawing.Size(367, 111)
        rtboxMess.TabIndex = 23
        rtboxMess.TabStop = False
        rtboxMess.Text = "KryptonRichTextBox1"
        'KryptonLabel35
        KryptonLabel35.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel35.Location = New System.Drawing.Point(20, 14)
        KryptonLabel35.Name = "KryptonLabel35"
        KryptonLabel35.Size = New System.Drawing.Size(233, 29)
        KryptonLabel35.TabIndex = 17
        KryptonLabel35.Values.Text = "Uživatelská zpráva ke hře"
        'pbImage
        pbImage.BackColor = System.Drawing.Color.White
        pbImage.Image = My.Resources.Resources.GES_logobanner
        pbImage.Location = New System.Drawing.Point(7, 7)
        pbImage.Name = "pbImage"
        pbImage.Size = New System.Drawing.Size(424, 231)
        pbImage.TabIndex = 2
        pbImage.TabStop = False
        'pbScore
        pbScore.Location = New System.Drawing.Point(171, 41)
        pbScore.Name = "pbScore"
        pbScore.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        pbScore.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        pbScore.Properties.LookAndFeel.SkinName = "The Asphalt World"
        pbScore.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        pbScore.Properties.Maximum = 125
        pbScore.Properties.PercentView = False
        pbScore.Properties.ShowTitle = True
        pbScore.Properties.Step = 0
        pbScore.Size = New System.Drawing.Size(360, 20)
        pbScore.TabIndex = 18
        'lblLabel
        lblLabel.Location = New System.Drawing.Point(22, 39)
        lblLabel.Name = "lblLabel"
        lblLabel.Size = New System.Drawing.Size(143, 20)
        lblLabel.TabIndex = 17
        lblLabel.Values.Text = "Spouštějte jednoduše :-)"
        'lblNázev
        lblNázev.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        lblNázev.Location = New System.Drawing.Point(3, 4)
        lblNázev.Name = "lblNázev"
        lblNázev.Size = New System.Drawing.Size(161, 29)
        lblNázev.TabIndex = 16
        lblNázev.Values.Text = "Gold! EasyStart 8"
        'KryptonGroup11
        KryptonGroup11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup11.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        KryptonGroup11.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        KryptonGroup11.Location = New System.Drawing.Point(10, 144)
        KryptonGroup11.Name = "KryptonGroup11"
        KryptonGroup11.Panel.Controls.Add(btnP0)
        KryptonGroup11.Panel.Controls.Add(btnP10)
        KryptonGroup11.Panel.Controls.Add(btnP9)
        KryptonGroup11.Panel.Controls.Add(btnP8)
        KryptonGroup11.Panel.Controls.Add(btnP7)
        KryptonGroup11.Panel.Controls.Add(btnP6)
        KryptonGroup11.Panel.Controls.Add(btnP5)
        KryptonGroup11.Panel.Controls.Add(btnP4)
        KryptonGroup11.Panel.Controls.Add(btnP3)
        KryptonGroup11.Panel.Controls.Add(btnP2)
        KryptonGroup11.Panel.Controls.Add(btnP1)
        KryptonGroup11.Size = New System.Drawing.Size(231, 435)
        KryptonGroup11.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup11.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup11.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        KryptonGroup11.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup11.StateCommon.Border.Rounding = 4
        KryptonGroup11.TabIndex = 15
        'btnP0
        btnP0.Checked = True
        btnP0.Location = New System.Drawing.Point(7, 4)
        btnP0.Name = "btnP0"
        btnP0.Size = New System.Drawing.Size(36, 35)
        btnP0.TabIndex = 10
        btnP0.TabStop = False
        btnP0.Values.Text = "KryptonCheckButton20"
        btnP0.Visible = False
        'btnP10
        btnP10.Location = New System.Drawing.Point(7, 391)
        btnP10.Name = "btnP10"
        btnP10.Size = New System.Drawing.Size(214, 35)
        btnP10.TabIndex = 9
        btnP10.TabStop = False
        btnP10.Values.Text = ""
        'btnP9
        btnP9.Location = New System.Drawing.Point(7, 348)
        btnP9.Name = "btnP9"
        btnP9.Size = New System.Drawing.Size(214, 35)
        btnP9.TabIndex = 8
        btnP9.TabStop = False
        btnP9.Values.Text = ""
        'btnP8
        btnP8.Location = New System.Drawing.Point(7, 305)
        btnP8.Name = "btnP8"
        btnP8.Size = New System.Drawing.Size(214, 35)
        btnP8.TabIndex = 7
        btnP8.TabStop = False
        btnP8.Values.Text = ""
        'btnP7
        btnP7.Location = New System.Drawing.Point(7, 262)
        btnP7.Name = "btnP7"
        btnP7.Size = New System.Drawing.Size(214, 35)
        btnP7.TabIndex = 6
        btnP7.TabStop = False
        btnP7.Values.Text = ""
        'btnP6
        btnP6.Location = New System.Drawing.Point(7, 219)
        btnP6.Name = "btnP6"
        btnP6.Size = New System.Drawing.Size(214, 35)
        btnP6.TabIndex = 5
        btnP6.TabStop = False
        btnP6.Values.Text = ""
        'btnP5
        btnP5.Location = New System.Drawing.Point(7, 176)
        btnP5.Name = "btnP5"
        btnP5.Size = New System.Drawing.Size(214, 35)
        btnP5.TabIndex = 4
        btnP5.TabStop = False
        btnP5.Values.Text = ""
        'btnP4
        btnP4.Location = New System.Drawing.Point(7, 133)
        btnP4.Name = "btnP4"
        btnP4.Size = New System.Drawing.Size(214, 35)
        btnP4.TabIndex = 3
        btnP4.TabStop = False
        btnP4.Values.Text = ""
        'btnP3
        btnP3.Location = New System.Drawing.Point(7, 90)
        btnP3.Name = "btnP3"
        btnP3.Size = New System.Drawing.Size(214, 35)
        btnP3.TabIndex = 2
        btnP3.TabStop = False
        btnP3.Values.Text = ""
        'btnP2
        btnP2.Location = New System.Drawing.Point(7, 47)
        btnP2.Name = "btnP2"
        btnP2.Size = New System.Drawing.Size(214, 35)
        btnP2.TabIndex = 1
        btnP2.TabStop = False
        btnP2.Values.Text = ""
        'btnP1
        btnP1.Location = New System.Drawing.Point(7, 4)
        btnP1.Name = "btnP1"
        btnP1.Size = New System.Drawing.Size(214, 35)
        btnP1.TabIndex = 0
        btnP1.TabStop = False
        btnP1.Values.Text = ""
        'KryptonGroup10
        KryptonGroup10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup10.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        KryptonGroup10.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        KryptonGroup10.Location = New System.Drawing.Point(10, 45)
        KryptonGroup10.Name = "KryptonGroup10"
        KryptonGroup10.Panel.Controls.Add(btnSTop)
        KryptonGroup10.Panel.Controls.Add(btnS10)
        KryptonGroup10.Panel.Controls.Add(btnS9)
        KryptonGroup10.Panel.Controls.Add(btnS8)
        KryptonGroup10.Panel.Controls.Add(btnS7)
        KryptonGroup10.Panel.Controls.Add(btnS6)
        KryptonGroup10.Panel.Controls.Add(btnS5)
        KryptonGroup10.Panel.Controls.Add(btnS4)
        KryptonGroup10.Panel.Controls.Add(btnS3)
        KryptonGroup10.Panel.Controls.Add(btnS2)
        KryptonGroup10.Panel.Controls.Add(btnS1)
        KryptonGroup10.Size = New System.Drawing.Size(791, 93)
        KryptonGroup10.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup10.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup10.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        KryptonGroup10.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup10.StateCommon.Border.Rounding = 4
        KryptonGroup10.TabIndex = 14
        'btnSTop
        btnSTop.Checked = True
        btnSTop.Location = New System.Drawing.Point(7, 3)
        btnSTop.Name = "btnSTop"
        btnSTop.Size = New System.Drawing.Size(63, 83)
        btnSTop.TabIndex = 0
        btnSTop.TabStop = False
        btnSTop.Values.Image = CType(resources.GetObject("btnSTop.Values.Image"), System.Drawing.Image)
        btnSTop.Values.Text = ""
        'btnS10
        btnS10.Location = New System.Drawing.Point(717, 3)
        btnS10.Name = "btnS10"
        btnS10.Size = New System.Drawing.Size(63, 83)
        btnS10.TabIndex = 10
        btnS10.TabStop = False
        btnS10.Values.Text = ""
        'btnS9
        btnS9.Location = New System.Drawing.Point(646, 3)
        btnS9.Name = "btnS9"
        btnS9.Size = New System.Drawing.Size(63, 83)
        btnS9.TabIndex = 9
        btnS9.TabStop = False
        btnS9.Values.Text = ""
        'btnS8
        btnS8.Location = New System.Drawing.Point(575, 3)
        btnS8.Name = "btnS8"
        btnS8.Size = New System.Drawing.Size(63, 83)
        btnS8.TabIndex = 8
        btnS8.TabStop = False
        btnS8.Values.Text = ""
        'btnS7
        btnS7.Location = New System.Drawing.Point(504, 3)
        btnS7.Name = "btnS7"
        btnS7.Size = New System.Drawing.Size(63, 83)
        btnS7.TabIndex = 7
        btnS7.TabStop = False
        btnS7.Values.Text = ""
        'btnS6
        btnS6.Location = New System.Drawing.Point(433, 3)
        btnS6.Name = "btnS6"
        btnS6.Size = New System.Drawing.Size(63, 83)
        btnS6.TabIndex = 6
        btnS6.TabStop = False
        btnS6.Values.Text = ""
        'btnS5
        btnS5.Location = New System.Drawing.Point(362, 3)
        btnS5.Name = "btnS5"
        btnS5.Size = New System.Drawing.Size(63, 83)
        btnS5.TabIndex = 5
        btnS5.TabStop = False
        btnS5.Values.Text = ""
        'btnS4
        btnS4.Location = New System.Drawing.Point(291, 3)
        btnS4.Name = "btnS4"
        btnS4.Size = New System.Drawing.Size(63, 83)
        btnS4.TabIndex = 4
        btnS4.TabStop = False
        btnS4.Values.Text = ""
        'btnS3
        btnS3.Location = New System.Drawing.Point(220, 3)
        btnS3.Name = "btnS3"
        btnS3.Size = New System.Drawing.Size(63, 83)
        btnS3.TabIndex = 3
        btnS3.TabStop = False
        btnS3.Values.Text = ""
        'btnS2
        btnS2.Location = New System.Drawing.Point(149, 3)
        btnS2.Name = "btnS2"
        btnS2.Size = New System.Drawing.Size(63, 83)
        btnS2.TabIndex = 2
        btnS2.TabStop = False
        btnS2.Values.Text = ""
        'btnS1
        btnS1.Location = New System.Drawing.Point(78, 3)
        btnS1.Name = "btnS1"
        btnS1.Size = New System.Drawing.Size(63, 83)
        btnS1.TabIndex = 1
        btnS1.TabStop = False
        btnS1.Values.Text = ""
        'KryptonLabel38
        KryptonLabel38.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel38.Location = New System.Drawing.Point(10, 10)
        KryptonLabel38.Name = "KryptonLabel38"
        KryptonLabel38.Size = New System.Drawing.Size(182, 29)
        KryptonLabel38.TabIndex = 13
        KryptonLabel38.Values.Text = "Procházení položek"
        'TabManager
        TabManager.Controls.Add(KryptonGroup15)
        TabManager.Controls.Add(KryptonGroup14)
        TabManager.Controls.Add(KryptonLabel40)
        TabManager.Controls.Add(KryptonGroup13)
        TabManager.Image = CType(resources.GetObject("TabManager.Image"), System.Drawing.Image)
        TabManager.Name = "TabManager"
        TabManager.Size = New System.Drawing.Size(807, 587)
        'KryptonGroup15
        KryptonGroup15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup15.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        KryptonGroup15.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        KryptonGroup15.Location = New System.Drawing.Point(494, 374)
        KryptonGroup15.Name = "KryptonGroup15"
        KryptonGroup15.Panel.Controls.Add(KryptonButton10)
        KryptonGroup15.Panel.Controls.Add(KryptonLabel57)
        KryptonGroup15.Panel.Controls.Add(lbSekceSmazat)
        KryptonGroup15.Size = New System.Drawing.Size(307, 207)
        KryptonGroup15.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup15.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup15.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        KryptonGroup15.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup15.StateCommon.Border.Rounding = 4
        KryptonGroup15.TabIndex = 17
        'KryptonButton10
        KryptonButton10.Location = New System.Drawing.Point(190, 163)
        KryptonButton10.Name = "KryptonButton10"
        KryptonButton10.Size = New System.Drawing.Size(90, 25)
        KryptonButton10.TabIndex = 1
        KryptonButton10.TabStop = False
        KryptonButton10.Values.Text = "Smazat"
        'KryptonLabel57
        KryptonLabel57.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel57.Location = New System.Drawing.Point(3, 3)
        KryptonLabel57.Name = "KryptonLabel57"
        KryptonLabel57.Size = New System.Drawing.Size(213, 29)
        KryptonLabel57.TabIndex = 4
        KryptonLabel57.Values.Text = "Úplné smazání položky"
        'lbSekceSmazat
        lbSekceSmazat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        lbSekceSmazat.Location = New System.Drawing.Point(13, 38)
        lbSekceSmazat.Name = "lbSekceSmazat"
        lbSekceSmazat.Size = New System.Drawing.Size(159, 151)
        lbSekceSmazat.Sorted = True
        lbSekceSmazat.TabIndex = 0
        lbSekceSmazat.TabStop = False
        'KryptonGroup14
        KryptonGroup14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup14.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        KryptonGroup14.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        KryptonGroup14.Location = New System.Drawing.Point(10, 374)
        KryptonGroup14.Name = "KryptonGroup14"
        KryptonGroup14.Panel.Controls.Add(KryptonButton9)
        KryptonGroup14.Panel.Controls.Add(KryptonButton8)
        KryptonGroup14.Panel.Controls.Add(lblNáhledSekce)
        KryptonGroup14.Panel.Controls.Add(KryptonLabel53)
        KryptonGroup14.Panel.Controls.Add(KryptonLabel52)
        KryptonGroup14.Panel.Controls.Add(numPoložka)
        KryptonGroup14.Panel.Controls.Add(numSekce)
        KryptonGroup14.Panel.Controls.Add(KryptonLabel36)
        KryptonGroup14.Panel.Controls.Add(lbManUmístění)
        KryptonGroup14.Size = New System.Drawing.Size(478, 207)
        KryptonGroup14.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup14.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup14.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        KryptonGroup14.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup14.StateCommon.Border.Rounding = 4
        KryptonGroup14.TabIndex = 15
        'KryptonButton9
        KryptonButton9.Location = New System.Drawing.Point(187, 163)
        KryptonButton9.Name = "KryptonButton9"
        KryptonButton9.Size = New System.Drawing.Size(134, 25)
        KryptonButton9.TabIndex = 4
        KryptonButton9.TabStop = False
        KryptonButton9.Values.Text = "Uvolnit pozici"
        'KryptonButton8
        KryptonButton8.Location = New System.Drawing.Point(187, 132)
        KryptonButton8.Name = "KryptonButton8"
        KryptonButton8.Size = New System.Drawing.Size(134, 25)
        KryptonButton8.TabIndex = 3
        KryptonButton8.TabStop = False
        KryptonButton8.Values.Text = "Připojit na pozici"
        'lblNáhledSekce
        lblNáhledSekce.Location = New System.Drawing.Point(327, 20)
        lblNáhledSekce.Name = "lblNáhledSekce"
        lblNáhledSekce.Size = New System.Drawing.Size(131, 180)
        lblNáhledSekce.TabIndex = 10
        lblNáhledSekce.Values.Text = "Náhled zvolené sekce:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9"
        'KryptonLabel53
        KryptonLabel53.Location = New System.Drawing.Point(189, 74)
        KryptonLabel53.Name = "KryptonLabel53"
        KryptonLabel53.Size = New System.Drawing.Size(59, 20)
        KryptonLabel53.TabIndex = 9
        KryptonLabel53.Values.Text = "Umístění"
        'KryptonLabel52
        KryptonLabel52.Location = New System.Drawing.Point(189, 38)
        KryptonLabel52.Name = "KryptonLabel52"
        KryptonLabel52.Size = New System.Drawing.Size(42, 20)
        KryptonLabel52.TabIndex = 8
        KryptonLabel52.Values.Text = "Sekce"
        'numPoložka
        numPoložka.Location = New System.Drawing.Point(254, 72)
        numPoložka.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        numPoložka.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        numPoložka.Name = "numPoložka"
        numPoložka.Size = New System.Drawing.Size(43, 22)
        numPoložka.TabIndex = 2
        numPoložka.TabStop = False
        numPoložka.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'numSekce
        numSekce.Location = New System.Drawing.Point(254, 38)
        numSekce.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        numSekce.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        numSekce.Name = "numSekce"
        numSekce.Size = New System.Drawing.Size(43, 22)
        numSekce.TabIndex = 1
        numSekce.TabStop = False
        numSekce.Value = New Decimal(New Integer() {10, 0, 0, 0})
        'KryptonLabel36
        KryptonLabel36.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel36.Location = New System.Drawing.Point(3, 3)
        KryptonLabel36.Name = "KryptonLabel36"
        KryptonLabel36.Size = New System.Drawing.Size(164, 29)
        KryptonLabel36.TabIndex = 4
        KryptonLabel36.Values.Text = "Umístění položek"
        'lbManUmístění
        lbManUmístění.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        lbManUmístění.Location = New System.Drawing.Point(13, 38)
        lbManUmístění.Name = "lbManUmístění"
        lbManUmístění.Size = New System.Drawing.Size(159, 151)
        lbManUmístění.Sorted = True
        lbManUmístění.TabIndex = 0
        lbManUmístění.TabStop = False
        'KryptonLabel40
        KryptonLabel40.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        KryptonLabel40.Location = New System.Drawing.Point(10, 10)
        KryptonLabel40.Name = "KryptonLabel40"
        KryptonLabel40.Size = New System.Drawing.Size(162, 29)
        KryptonLabel40.TabIndex = 14
        KryptonLabel40.Values.Text = "Manažer položek"
        'KryptonGroup13
        KryptonGroup13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        KryptonGroup13.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBackLowProfile
        KryptonGroup13.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBorderLowProfile
        KryptonGroup13.Location = New System.Drawing.Point(8, 45)
        KryptonGroup13.Name = "KryptonGroup13"
        KryptonGroup13.Panel.Controls.Add(KryptonGroup20)
        KryptonGroup13.Panel.Controls.Add(KryptonButton17)
        KryptonGroup13.Panel.Controls.Add(KryptonButton16)
        KryptonGroup13.Panel.Controls.Add(KryptonButton7)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel51)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel50)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel49)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel48)
        KryptonGroup13.Panel.Controls.Add(KryptonButton6)
        KryptonGroup13.Panel.Controls.Add(KryptonButton5)
        KryptonGroup13.Panel.Controls.Add(tbDlouhýPopis)
        KryptonGroup13.Panel.Controls.Add(tbZpráva)
        KryptonGroup13.Panel.Controls.Add(tbPopisek)
        KryptonGroup13.Panel.Controls.Add(tbObrázek2)
        KryptonGroup13.Panel.Controls.Add(tbObrázek1)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel47)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel46)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel45)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel44)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel43)
        KryptonGroup13.Panel.Controls.Add(tbCíl)
        KryptonGroup13.Panel.Controls.Add(KryptonBorderEdge1)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel42)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel41)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel37)
        KryptonGroup13.Panel.Controls.Add(lbEditorÚprava)
        KryptonGroup13.Panel.Controls.Add(tbNázev)
        KryptonGroup13.Panel.Controls.Add(KryptonLabel39)
        KryptonGroup13.Panel.Controls.Add(KryptonLinkLabel1)
        KryptonGroup13.Size = New System.Drawing.Size(793, 323)
        KryptonGroup13.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup13.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        KryptonGroup13.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        KryptonGroup13.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        KryptonGroup13.StateCommon.Border.Rounding = 4
        KryptonGroup13.TabIndex = 13
        'KryptonGroup20
        KryptonGroup20.Location = New System.Drawing.Point(627, 134)
        KryptonGroup20.Name = "KryptonGroup20"
        KryptonGroup20.Panel.Controls.Add(pbTest)
        KryptonGroup20.Size = New System.Drawing.Size(121, 65)
        KryptonGroup20.TabIndex = 37
        'pbTest
        pbTest.BackColor = System.Drawing.Color.White
        pbTest.Dock = System.Windows.Forms.DockStyle.Fill
        pbTest.Location = New System.Drawing.Point(0, 0)
        pbTest.Name = "pbTest"
        pbTest.Size = New System.Drawing.Size(119, 63)
        pbTest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        pbTest.TabIndex = 24
        pbTest.TabStop = False
        'KryptonButton17
        KryptonButton17.Location = New System.Drawing.Point(484, 148)
        KryptonButton17.Name = "KryptonButton17"
        KryptonButton17.Size = New System.Drawing.Size(25, 25)
        KryptonButton17.TabIndex = 35
        KryptonButton17.TabStop = False
        KryptonButton17.Values.Text = "?"
        'KryptonButton16
        KryptonButton16.Location = New System.Drawing.Point(311, 148)
        KryptonButton16.Name = "KryptonButton16"
        KryptonButton16.Size = New System.Drawing.Size(167, 25)
        KryptonButton16.TabIndex = 5
        KryptonButton16.Values.Text = "Najít obrázek na internetu"
        'KryptonButton7
        KryptonButton7.Location = New System.Drawing.Point(696, 291)
        KryptonButton7.Name = "KryptonButton7"
        KryptonButton7.Size = New System.Drawing.Size(90, 25)
        KryptonButton7.TabIndex = 7
        KryptonButton7.Values.Text = "Uložit"
        'KryptonLabel51
        KryptonLabel51.Location = New System.Drawing.Point(202, 282)
        KryptonLabel51.Name = "KryptonLabel51"
        KryptonLabel51.Size = New System.Drawing.Size(396, 20)
        KryptonLabel51.TabIndex = 31
        KryptonLabel51.Values.Text = "* Pole podporuje funkci Drag&&Drop (Přetažení souboru např. z plochy)"
        'KryptonLabel50
        KryptonLabel50.Location = New System.Drawing.Point(750, 109)
        KryptonLabel50.Name = "KryptonLabel50"
        KryptonLabel50.Size = New System.Drawing.Size(16, 20)
        KryptonLabel50.TabIndex = 30
        KryptonLabel50.Values.Text = "*"
        'KryptonLabel49
        KryptonLabel49.Location = New System.Drawing.Point(750, 57)
        KryptonLabel49.Name = "KryptonLabel49"
        KryptonLabel49.Size = New System.Drawing.Size(16, 20)
        KryptonLabel49.TabIndex = 29
        KryptonLabel49.Values.Text = "*"
        'KryptonLabel48
        KryptonLabel48.Location = New System.Drawing.Point(750, 83)
        KryptonLabel48.Name = "KryptonLabel48"
        KryptonLabel48.Size = New System.Drawing.Size(16, 20)
        KryptonLabel48.TabIndex = 28
        KryptonLabel48.Values.Text = "*"
        'KryptonButton6
        KryptonButton6.Location = New System.Drawing.Point(311, 109)
        KryptonButton6.Name = "KryptonButton6"
        KryptonButton6.Size = New System.Drawing.Size(111, 25)
        KryptonButton6.TabIndex = 26
        KryptonButton6.TabStop = False
        KryptonButton6.Values.Text = "Získat ze schránky"
        'KryptonButton5
        KryptonButton5.Location = New System.Drawing.Point(311, 83)
        KryptonButton5.Name = "KryptonButton5"
        KryptonButton5.Size = New System.Drawing.Size(111, 25)
        KryptonButton5.TabIndex = 6
        KryptonButton5.TabStop = False
        KryptonButton5.Values.Text = "Získat ze schránky"
        'tbDlouhýPopis
        tbDlouhýPopis.Location = New System.Drawing.Point(311, 231)
        tbDlouhýPopis.Multiline = True
        tbDlouhýPopis.Name = "tbDlouhýPopis"
        tbDlouhýPopis.ScrollBars = System.Windows.Forms.ScrollBars.Both
        tbDlouhýPopis.Size = New System.Drawing.Size(437, 50)
        tbDlouhýPopis.TabIndex = 6
        'tbZpráva
        tbZpráva.Location = New System.Drawing.Point(311, 205)
        tbZpráva.Name = "tbZpráva"
        tbZpráva.Size = New System.Drawing.Size(437, 20)
        tbZpráva.TabIndex = 5
        'tbPopisek
        tbPopisek.Location = New System.Drawing.Point(311, 179)
        tbPopisek.Name = "tbPopisek"
        tbPopisek.Size = New System.Drawing.Size(167, 20)
        tbPopisek.TabIndex = 4
        'tbObrázek2
        tbObrázek2.AllowDrop = True
        tbObrázek2.Location = New System.Drawing.Point(428, 109)
        tbObrázek2.Name = "tbObrázek2"
        tbObrázek2.Size = New System.Drawing.Size(320, 20)
        tbObrázek2.TabIndex = 3
        'tbObrázek1
        tbObrázek1.AllowDrop = True
        tbObrázek1.Location = New System.Drawing.Point(428, 83)
        tbObrázek1.Name = "tbObrázek1"
        tbObrázek1.Size = New System.Drawing.Size(320, 20)
        tbObrázek1.TabIndex = 2
        'KryptonLabel47
        KryptonLabel47.Location = New System.Drawing.Point(202, 231)
        KryptonLabel47.Name = "KryptonLabel47"
        KryptonLabel47.Size = New System.Drawing.Size(85, 20)
        KryptonLabel47.TabIndex = 17
        KryptonLabel47.Values.Text = "Dlouhý popis:"
        'KryptonLabel46
        KryptonLabel46.Location = New System.Drawing.Point(202, 205)
        KryptonLabel46.Name = "KryptonLabel46"
        KryptonLabel46.Size = New System.Drawing.Size(50, 20)
        KryptonLabel46.TabIndex = 16
        KryptonLabel46.Values.Text = "Zpráva:"
        'KryptonLabel45
        KryptonLabel45.Location = New System.Drawing.Point(202, 179)
        KryptonLabel45.Name = "KryptonLabel45"
        KryptonLabel45.Size = New System.Drawing.Size(55, 20)
        KryptonLabel45.TabIndex = 15
        KryptonLabel45.Values.Text = "Popisek:"
    End Sub

End Class
