Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonLabel44.Location = New System.Drawing.Point(202, 109)
        Me.KryptonLabel44.Name = "KryptonLabel44"
        Me.KryptonLabel44.Size = New System.Drawing.Size(96, 20)
        Me.KryptonLabel44.TabIndex = 14
        Me.KryptonLabel44.Values.Text = "Obrázek číslo 2:"
        Me.KryptonLabel43.Location = New System.Drawing.Point(202, 83)
        Me.KryptonLabel43.Name = "KryptonLabel43"
        Me.KryptonLabel43.Size = New System.Drawing.Size(96, 20)
        Me.KryptonLabel43.TabIndex = 13
        Me.KryptonLabel43.Values.Text = "Obrázek číslo 1:"
        Me.tbCíl.AllowDrop = True
        Me.tbCíl.Location = New System.Drawing.Point(311, 57)
        Me.tbCíl.Name = "tbCíl"
        Me.tbCíl.Size = New System.Drawing.Size(437, 20)
        Me.tbCíl.TabIndex = 1
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(189, 28)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(1, 274)
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        Me.KryptonLabel42.Location = New System.Drawing.Point(202, 57)
        Me.KryptonLabel42.Name = "KryptonLabel42"
        Me.KryptonLabel42.Size = New System.Drawing.Size(76, 20)
        Me.KryptonLabel42.TabIndex = 10
        Me.KryptonLabel42.Values.Text = "Cíl spuštění:"
        Me.KryptonLabel41.Location = New System.Drawing.Point(13, 38)
        Me.KryptonLabel41.Name = "KryptonLabel41"
        Me.KryptonLabel41.Size = New System.Drawing.Size(149, 20)
        Me.KryptonLabel41.TabIndex = 9
        Me.KryptonLabel41.Values.Text = "Upravit existující položku:"
        Me.KryptonLabel37.Location = New System.Drawing.Point(202, 31)
        Me.KryptonLabel37.Name = "KryptonLabel37"
        Me.KryptonLabel37.Size = New System.Drawing.Size(47, 20)
        Me.KryptonLabel37.TabIndex = 8
        Me.KryptonLabel37.Values.Text = "Název:"
        Me.lbEditorÚprava.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbEditorÚprava.Location = New System.Drawing.Point(15, 64)
        Me.lbEditorÚprava.Name = "lbEditorÚprava"
        Me.lbEditorÚprava.Size = New System.Drawing.Size(159, 238)
        Me.lbEditorÚprava.Sorted = True
        Me.lbEditorÚprava.TabIndex = 1
        Me.lbEditorÚprava.TabStop = False
        Me.tbNázev.Location = New System.Drawing.Point(311, 31)
        Me.tbNázev.Name = "tbNázev"
        Me.tbNázev.Size = New System.Drawing.Size(159, 20)
        Me.tbNázev.TabIndex = 0
        Me.KryptonLabel39.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel39.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel39.Name = "KryptonLabel39"
        Me.KryptonLabel39.Size = New System.Drawing.Size(139, 29)
        Me.KryptonLabel39.TabIndex = 4
        Me.KryptonLabel39.Values.Text = "Editor položek"
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(670, 57)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(78, 20)
        Me.KryptonLinkLabel1.TabIndex = 39
        Me.KryptonLinkLabel1.Values.Text = "Upozornění!"
        '
        'TabBrowser
        '
        Me.TabBrowser.Controls.Add(Me.KryptonGroup17)
        Me.TabBrowser.Controls.Add(Me.KryptonGroup16)
        Me.TabBrowser.Controls.Add(Me.KryptonLabel62)
        Me.TabBrowser.Controls.Add(Me.KryptonGroup3)
        Me.TabBrowser.Image = CType(resources.GetObject("TabBrowser.Image"), System.Drawing.Image)
        Me.TabBrowser.Name = "TabBrowser"
        Me.TabBrowser.Size = New System.Drawing.Size(807, 587)
        Me.KryptonGroup17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup17.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup17.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup17.Location = New System.Drawing.Point(8, 297)
        Me.KryptonGroup17.Name = "KryptonGroup17"
        '
        'KryptonGroup17.Panel
        '
        Me.KryptonGroup17.Panel.Controls.Add(Me.tbSearchitem)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton15)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonGroup18)
        Me.KryptonGroup17.Panel.Controls.Add(Me.webAdressa)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonButton14)
        Me.KryptonGroup17.Panel.Controls.Add(Me.KryptonLabel60)
        Me.KryptonGroup17.Size = New System.Drawing.Size(793, 284)
        Me.KryptonGroup17.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup17.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup17.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup17.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup17.StateCommon.Border.Rounding = 4
        Me.KryptonGroup17.TabIndex = 14
        Me.tbSearchitem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbSearchitem.Location = New System.Drawing.Point(432, 10)
        Me.tbSearchitem.Name = "tbSearchitem"
        Me.tbSearchitem.Size = New System.Drawing.Size(157, 20)
        Me.tbSearchitem.TabIndex = 0
        Me.tbSearchitem.TabStop = False
        Me.KryptonButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton15.Enabled = False
        Me.KryptonButton15.Location = New System.Drawing.Point(729, 7)
        Me.KryptonButton15.Name = "KryptonButton15"
        Me.KryptonButton15.Size = New System.Drawing.Size(55, 25)
        Me.KryptonButton15.TabIndex = 2
        Me.KryptonButton15.TabStop = False
        Me.KryptonButton15.Values.Text = "Zmenšit"
        Me.KryptonGroup18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup18.Location = New System.Drawing.Point(10, 38)
        Me.KryptonGroup18.Name = "KryptonGroup18"
        '
        'KryptonGroup18.Panel
        '
        Me.KryptonGroup18.Panel.Controls.Add(Me.WebBrowser1)
        Me.KryptonGroup18.Size = New System.Drawing.Size(770, 232)
        Me.KryptonGroup18.TabIndex = 2
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(768, 230)
        Me.WebBrowser1.TabIndex = 10
        Me.WebBrowser1.TabStop = False
        Me.webAdressa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.webAdressa.Location = New System.Drawing.Point(259, 10)
        Me.webAdressa.Name = "webAdressa"
        Me.webAdressa.Size = New System.Drawing.Size(55, 20)
        Me.webAdressa.TabIndex = 8
        Me.webAdressa.TabStop = False
        Me.webAdressa.Visible = False
        Me.KryptonButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton14.Location = New System.Drawing.Point(595, 7)
        Me.KryptonButton14.Name = "KryptonButton14"
        Me.KryptonButton14.Size = New System.Drawing.Size(128, 25)
        Me.KryptonButton14.TabIndex = 1
        Me.KryptonButton14.TabStop = False
        Me.KryptonButton14.Values.Text = "Vyhledat obrázek"
        Me.KryptonLabel60.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel60.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel60.Name = "KryptonLabel60"
        Me.KryptonLabel60.Size = New System.Drawing.Size(250, 29)
        Me.KryptonLabel60.TabIndex = 4
        Me.KryptonLabel60.Values.Text = "Získání obrázků z internetu"
        Me.KryptonGroup16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup16.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup16.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup16.Location = New System.Drawing.Point(279, 45)
        Me.KryptonGroup16.Name = "KryptonGroup16"
        '
        'KryptonGroup16.Panel
        '
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonButton13)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonLabel58)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonButton12)
        Me.KryptonGroup16.Panel.Controls.Add(Me.lblJumpNáhled)
        Me.KryptonGroup16.Panel.Controls.Add(Me.numUmístění)
        Me.KryptonGroup16.Panel.Controls.Add(Me.lbJumplistItems)
        Me.KryptonGroup16.Panel.Controls.Add(Me.KryptonLabel61)
        Me.KryptonGroup16.Size = New System.Drawing.Size(522, 246)
        Me.KryptonGroup16.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup16.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup16.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup16.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup16.StateCommon.Border.Rounding = 4
        Me.KryptonGroup16.TabIndex = 15
        Me.KryptonButton13.Location = New System.Drawing.Point(184, 207)
        Me.KryptonButton13.Name = "KryptonButton13"
        Me.KryptonButton13.Size = New System.Drawing.Size(134, 25)
        Me.KryptonButton13.TabIndex = 2
        Me.KryptonButton13.TabStop = False
        Me.KryptonButton13.Values.Text = "Uvolnit pozici"
        Me.KryptonLabel58.Location = New System.Drawing.Point(184, 38)
        Me.KryptonLabel58.Name = "KryptonLabel58"
        Me.KryptonLabel58.Size = New System.Drawing.Size(59, 20)
        Me.KryptonLabel58.TabIndex = 18
        Me.KryptonLabel58.Values.Text = "Umístění"
        Me.KryptonButton12.Location = New System.Drawing.Point(184, 176)
        Me.KryptonButton12.Name = "KryptonButton12"
        Me.KryptonButton12.Size = New System.Drawing.Size(134, 25)
        Me.KryptonButton12.TabIndex = 1
        Me.KryptonButton12.TabStop = False
        Me.KryptonButton12.Values.Text = "Připojit na pozici"
        Me.lblJumpNáhled.Location = New System.Drawing.Point(324, 38)
        Me.lblJumpNáhled.Name = "lblJumpNáhled"
        Me.lblJumpNáhled.Size = New System.Drawing.Size(154, 180)
        Me.lblJumpNáhled.TabIndex = 16
        Me.lblJumpNáhled.Values.Text = "Náhled položek Jumplistu:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9"
        Me.numUmístění.Location = New System.Drawing.Point(249, 38)
        Me.numUmístění.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numUmístění.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUmístění.Name = "numUmístění"
        Me.numUmístění.Size = New System.Drawing.Size(43, 22)
        Me.numUmístění.TabIndex = 15
        Me.numUmístění.TabStop = False
        Me.numUmístění.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lbJumplistItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbJumplistItems.Location = New System.Drawing.Point(10, 38)
        Me.lbJumplistItems.Name = "lbJumplistItems"
        Me.lbJumplistItems.Size = New System.Drawing.Size(159, 194)
        Me.lbJumplistItems.Sorted = True
        Me.lbJumplistItems.TabIndex = 0
        Me.lbJumplistItems.TabStop = False
        Me.KryptonLabel61.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel61.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel61.Name = "KryptonLabel61"
        Me.KryptonLabel61.Size = New System.Drawing.Size(364, 29)
        Me.KryptonLabel61.TabIndex = 13
        Me.KryptonLabel61.Values.ExtraText = "Podporováno pouze systémem Windows 7"
        Me.KryptonLabel61.Values.Text = "Jumplist"
        Me.KryptonLabel62.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel62.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel62.Name = "KryptonLabel62"
        Me.KryptonLabel62.Size = New System.Drawing.Size(167, 29)
        Me.KryptonLabel62.TabIndex = 13
        Me.KryptonLabel62.Values.Text = "Možnosti položek"
        Me.KryptonGroup3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup3.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup3.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup3.Location = New System.Drawing.Point(8, 45)
        Me.KryptonGroup3.Name = "KryptonGroup3"
        '
        'KryptonGroup3.Panel
        '
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonCheckButton1)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonCheckButton2)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonButton11)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel55)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonListBox3)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonListBox2)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel54)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel66)
        Me.KryptonGroup3.Panel.Controls.Add(Me.KryptonLabel63)
        Me.KryptonGroup3.Size = New System.Drawing.Size(265, 246)
        Me.KryptonGroup3.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup3.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup3.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup3.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup3.StateCommon.Border.Rounding = 4
        Me.KryptonGroup3.TabIndex = 13
        Me.KryptonCheckButton1.Location = New System.Drawing.Point(107, 125)
        Me.KryptonCheckButton1.Name = "KryptonCheckButton1"
        Me.KryptonCheckButton1.Size = New System.Drawing.Size(63, 83)
        Me.KryptonCheckButton1.TabIndex = 15
        Me.KryptonCheckButton1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonCheckButton1, "Nový")
        Me.KryptonCheckButton1.Values.Text = ""
        Me.KryptonCheckButton2.Location = New System.Drawing.Point(61, 68)
        Me.KryptonCheckButton2.Name = "KryptonCheckButton2"
        Me.KryptonCheckButton2.Size = New System.Drawing.Size(63, 83)
        Me.KryptonCheckButton2.TabIndex = 20
        Me.KryptonCheckButton2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KryptonCheckButton2, "Aktuálně použitý")
        Me.KryptonCheckButton2.Values.Text = ""
        Me.KryptonButton11.Location = New System.Drawing.Point(125, 214)
        Me.KryptonButton11.Name = "KryptonButton11"
        Me.KryptonButton11.Size = New System.Drawing.Size(133, 25)
        Me.KryptonButton11.TabIndex = 19
        Me.KryptonButton11.TabStop = False
        Me.KryptonButton11.Values.Text = "Uložit obrázek k sekci"
        Me.KryptonLabel55.Location = New System.Drawing.Point(10, 42)
        Me.KryptonLabel55.Name = "KryptonLabel55"
        Me.KryptonLabel55.Size = New System.Drawing.Size(228, 20)
        Me.KryptonLabel55.TabIndex = 18
        Me.KryptonLabel55.Values.Text = "Sekce      Náhled                        Obrázek"
        Me.KryptonListBox3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.KryptonListBox3.Location = New System.Drawing.Point(12, 68)
        Me.KryptonListBox3.Name = "KryptonListBox3"
        Me.KryptonListBox3.Size = New System.Drawing.Size(43, 140)
        Me.KryptonListBox3.TabIndex = 0
        Me.KryptonListBox3.TabStop = False
        Me.KryptonListBox2.Items.AddRange(New Object() {"800", "801", "802", "803", "804", "805", "806", "807", "808", "809", "810", "811", "812", "813", "814", "815", "816", "817", "818"})
        Me.KryptonListBox2.Location = New System.Drawing.Point(176, 68)
        Me.KryptonListBox2.Name = "KryptonListBox2"
        Me.KryptonListBox2.Size = New System.Drawing.Size(75, 140)
        Me.KryptonListBox2.TabIndex = 1
        Me.KryptonListBox2.TabStop = False
        Me.KryptonLabel54.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel54.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel54.Name = "KryptonLabel54"
        Me.KryptonLabel54.Size = New System.Drawing.Size(132, 29)
        Me.KryptonLabel54.TabIndex = 14
        Me.KryptonLabel54.Values.Text = "Obrázky sekcí"
        Me.KryptonLabel66.Location = New System.Drawing.Point(71, 188)
        Me.KryptonLabel66.Name = "KryptonLabel66"
        Me.KryptonLabel66.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel66.TabIndex = 22
        Me.KryptonLabel66.Values.Text = "Nový"
        Me.KryptonLabel63.Location = New System.Drawing.Point(122, 68)
        Me.KryptonLabel63.Name = "KryptonLabel63"
        Me.KryptonLabel63.Size = New System.Drawing.Size(55, 20)
        Me.KryptonLabel63.TabIndex = 21
        Me.KryptonLabel63.Values.Text = "Původní"
        '
        'TabActivation
        '
        Me.TabActivation.Appearance.PageClient.BackColor = System.Drawing.Color.Black
        Me.TabActivation.Appearance.PageClient.Options.UseBackColor = True
        Me.TabActivation.Controls.Add(Me.KryptonGroup7)
        Me.TabActivation.Controls.Add(Me.KryptonGroup5)
        Me.TabActivation.Controls.Add(Me.KryptonGroup6)
        Me.TabActivation.Controls.Add(Me.PanActZadávání)
        Me.TabActivation.Controls.Add(Me.KryptonLabel4)
        Me.TabActivation.Image = CType(resources.GetObject("TabActivation.Image"), System.Drawing.Image)
        Me.TabActivation.Name = "TabActivation"
        Me.TabActivation.Size = New System.Drawing.Size(807, 587)
        Me.KryptonGroup7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup7.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup7.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup7.Location = New System.Drawing.Point(8, 312)
        Me.KryptonGroup7.Name = "KryptonGroup7"
        '
        'KryptonGroup7.Panel
        '
        Me.KryptonGroup7.Panel.Controls.Add(Me.KryptonLabel15)
        Me.KryptonGroup7.Panel.Controls.Add(Me.KryptonLabel14)
        Me.KryptonGroup7.Size = New System.Drawing.Size(793, 103)
        Me.KryptonGroup7.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup7.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup7.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup7.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup7.StateCommon.Border.Rounding = 4
        Me.KryptonGroup7.TabIndex = 15
        Me.KryptonLabel15.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel15.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(245, 29)
        Me.KryptonLabel15.TabIndex = 13
        Me.KryptonLabel15.Values.Text = "Řešení problémů s aktivací"
        Me.KryptonLabel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel14.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(451, 52)
        Me.KryptonLabel14.TabIndex = 14
        Me.KryptonLabel14.Values.Text = resources.GetString("KryptonLabel14.Values.Text")
        Me.KryptonGroup5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup5.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup5.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup5.Location = New System.Drawing.Point(8, 45)
        Me.KryptonGroup5.Name = "KryptonGroup5"
        '
        'KryptonGroup5.Panel
        '
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonButton1)
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonLabel12)
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonLabel13)
        Me.KryptonGroup5.Size = New System.Drawing.Size(793, 160)
        Me.KryptonGroup5.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup5.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup5.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup5.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup5.StateCommon.Border.Rounding = 4
        Me.KryptonGroup5.TabIndex = 12
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(628, 128)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(158, 25)
        Me.KryptonButton1.TabIndex = 7
        Me.KryptonButton1.TabStop = False
        Me.KryptonButton1.Values.Text = "Přejít na aktivační web"
        Me.KryptonLabel11.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel11.Location = New System.Drawing.Point(191, 125)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(66, 29)
        Me.KryptonLabel11.TabIndex = 6
        Me.KryptonLabel11.Values.Text = "19807"
        Me.KryptonLabel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel12.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(522, 116)
        Me.KryptonLabel12.TabIndex = 5
        Me.KryptonLabel12.Values.Text = resources.GetString("KryptonLabel12.Values.Text")
        Me.KryptonLabel13.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel13.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(225, 29)
        Me.KryptonLabel13.TabIndex = 4
        Me.KryptonLabel13.Values.Text = "Získání aktivačního klíče"
        Me.KryptonGroup6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup6.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup6.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup6.Location = New System.Drawing.Point(8, 421)
        Me.KryptonGroup6.Name = "KryptonGroup6"
        '
        'KryptonGroup6.Panel
        '
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroup6.Panel.Controls.Add(Me.lblAktivovanýProgram)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroup6.Panel.Controls.Add(Me.KryptonListBox1)
        Me.KryptonGroup6.Size = New System.Drawing.Size(793, 160)
        Me.KryptonGroup6.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup6.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup6.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup6.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup6.StateCommon.Border.Rounding = 4
        Me.KryptonGroup6.TabIndex = 11
        Me.KryptonLabel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel10.Location = New System.Drawing.Point(473, 133)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(313, 20)
        Me.KryptonLabel10.TabIndex = 14
        Me.KryptonLabel10.Values.Text = "*Jsou rozpoznány raldaTro! programy verzí GUI 4 a vyšší"
        Me.KryptonLabel9.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel9.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(290, 29)
        Me.KryptonLabel9.TabIndex = 13
        Me.KryptonLabel9.Values.Text = "Aktivované raldaTro! programy*"
        Me.lblAktivovanýProgram.Location = New System.Drawing.Point(254, 64)
        Me.lblAktivovanýProgram.Name = "lblAktivovanýProgram"
        Me.lblAktivovanýProgram.Size = New System.Drawing.Size(139, 20)
        Me.lblAktivovanýProgram.TabIndex = 12
        Me.lblAktivovanýProgram.Values.Text = "Nebyl vybrán žádný klíč"
        Me.KryptonLabel7.Location = New System.Drawing.Point(230, 38)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(151, 20)
        Me.KryptonLabel7.TabIndex = 11
        Me.KryptonLabel7.Values.Text = "Program přiřazený ke klíči"
        Me.KryptonListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonListBox1.Location = New System.Drawing.Point(10, 38)
        Me.KryptonListBox1.Name = "KryptonListBox1"
        Me.KryptonListBox1.Size = New System.Drawing.Size(209, 108)
        Me.KryptonListBox1.TabIndex = 0
        Me.KryptonListBox1.TabStop = False
        Me.PanActZadávání.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanActZadávání.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.PanActZadávání.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.PanActZadávání.Location = New System.Drawing.Point(8, 211)
        Me.PanActZadávání.Name = "PanActZadávání"
        '
        'PanActZadávání.Panel
        '
        Me.PanActZadávání.Panel.Controls.Add(Me.KryptonLabel8)
        Me.PanActZadávání.Panel.Controls.Add(Me.KryptonLabel6)
        Me.PanActZadávání.Panel.Controls.Add(Me.KryptonLabel5)
        Me.PanActZadávání.Panel.Controls.Add(Me.tbActOverKlic)
        Me.PanActZadávání.Panel.Controls.Add(Me.tbActOverMail)
        Me.PanActZadávání.Panel.Controls.Add(Me.btnOverKlic)
        Me.PanActZadávání.Panel.Controls.Add(Me.lblActOverKlice)
        Me.PanActZadávání.Size = New System.Drawing.Size(793, 95)
        Me.PanActZadávání.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.PanActZadávání.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.PanActZadávání.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.PanActZadávání.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.PanActZadávání.StateCommon.Border.Rounding = 4
        Me.PanActZadávání.TabIndex = 10
        Me.KryptonLabel8.Location = New System.Drawing.Point(10, 64)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(84, 20)
        Me.KryptonLabel8.TabIndex = 12
        Me.KryptonLabel8.Values.Text = "Aktivační klíč:"
        Me.KryptonLabel6.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(42, 20)
        Me.KryptonLabel6.TabIndex = 11
        Me.KryptonLabel6.Values.Text = "Email:"
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(122, 29)
        Me.KryptonLabel5.TabIndex = 10
        Me.KryptonLabel5.Values.Text = "Vložení klíče"
        Me.tbActOverKlic.Location = New System.Drawing.Point(100, 64)
        Me.tbActOverKlic.Mask = "0000-0000-0000-0000"
        Me.tbActOverKlic.Name = "tbActOverKlic"
        Me.tbActOverKlic.Size = New System.Drawing.Size(130, 20)
        Me.tbActOverKlic.TabIndex = 1
        Me.tbActOverKlic.Text = "    -    -    -"
        Me.tbActOverMail.Location = New System.Drawing.Point(100, 38)
        Me.tbActOverMail.Name = "tbActOverMail"
        Me.tbActOverMail.Size = New System.Drawing.Size(130, 20)
        Me.tbActOverMail.TabIndex = 0
        Me.btnOverKlic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOverKlic.Location = New System.Drawing.Point(696, 63)
        Me.btnOverKlic.Name = "btnOverKlic"
        Me.btnOverKlic.Size = New System.Drawing.Size(90, 25)
        Me.btnOverKlic.TabIndex = 2
        Me.btnOverKlic.Values.Text = "Ověření klíče"
        Me.lblActOverKlice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActOverKlice.Location = New System.Drawing.Point(556, 68)
        Me.lblActOverKlice.Name = "lblActOverKlice"
        Me.lblActOverKlice.Size = New System.Drawing.Size(134, 20)
        Me.lblActOverKlice.TabIndex = 5
        Me.lblActOverKlice.Values.Text = "Čeká se za zadání klíče"
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel4.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(180, 29)
        Me.KryptonLabel4.TabIndex = 9
        Me.KryptonLabel4.Values.Text = "Aktivace programu"
        '
        'TabSettings
        '
        Me.TabSettings.Controls.Add(Me.KryptonGroup19)
        Me.TabSettings.Controls.Add(Me.panSetZměny)
        Me.TabSettings.Controls.Add(Me.KryptonGroup1)
        Me.TabSettings.Controls.Add(Me.KryptonLabel18)
        Me.TabSettings.Image = CType(resources.GetObject("TabSettings.Image"), System.Drawing.Image)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Size = New System.Drawing.Size(807, 587)
        Me.KryptonGroup19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup19.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
        Me.KryptonGroup19.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxCustom3
        Me.KryptonGroup19.Location = New System.Drawing.Point(8, 201)
        Me.KryptonGroup19.Name = "KryptonGroup19"
        '
        'KryptonGroup19.Panel
        '
        Me.KryptonGroup19.Panel.Controls.Add(Me.tbVyhledávač)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonLabel64)
        Me.KryptonGroup19.Panel.Controls.Add(Me.KryptonLabel65)
        Me.KryptonGroup19.Size = New System.Drawing.Size(793, 212)
        Me.KryptonGroup19.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup19.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup19.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Linear
        Me.KryptonGroup19.StateCommon.Border.DrawBorders = CType((((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroup19.StateCommon.Border.Rounding = 4
        Me.KryptonGroup19.TabIndex = 15
        Me.tbVyhledávač.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbVyhledávač.Location = New System.Drawing.Point(12, 176)
        Me.tbVyhledávač.Name = "tbVyhledávač"
        Me.tbVyhledávač.Size = New System.Drawing.Size(761, 20)
        Me.tbVyhledávač.TabIndex = 0
        Me.tbVyhledávač.TabStop = False
        Me.KryptonLabel64.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel64.Name = "KryptonLabel64"
        Me.KryptonLabel64.Size = New System.Drawing.Size(504, 132)
        Me.KryptonLabel64.TabIndex = 15
        Me.KryptonLabel64.Values.Text = resources.GetString("KryptonLabel64.Values.Text")
        Me.KryptonLabel65.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel65.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel65.Name = "KryptonLabel65"
        Me.KryptonLabel65.Size = New System.Drawing.Size(287, 29)
        Me.KryptonLabel65.TabIndex = 13
        Me.KryptonLabel65.Values.Text = "Nastavení vyhledávače obrázků"
        Me.panSetZměny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panSetZměny.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupClient
    End Sub

End Class
