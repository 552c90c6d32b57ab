Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabActivation = New DevExpress.XtraTab.XtraTabPage()
        Me.TabAbout = New DevExpress.XtraTab.XtraTabPage()
        Me.TabHome = New DevExpress.XtraTab.XtraTabPage()
        Me.TabDiscovery = New DevExpress.XtraTab.XtraTabPage()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.panAktiv = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.panAktual = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup4 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.tbActOverKlic = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tbActOverMail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnOverKlic = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblActOverKlice = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.timActZapisovaniAktivace = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonListBox1 = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonGroup6 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.PanActZadávání = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblAktivovanýProgram = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup7 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup5 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.bgwActDateDown = New System.ComponentModel.BackgroundWorker()
        Me.timKontrolaAktualizace = New System.Windows.Forms.Timer(Me.components)
        Me.lblWebVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPcVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnStáhnouNovouVerzi = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnAktivovat = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblStavAktivace = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.timNeaktivováno = New System.Windows.Forms.Timer(Me.components)
        Me.timZápisJumplistu = New System.Windows.Forms.Timer(Me.components)
        Me.TabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.panSetZměny = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.btnSetSave = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.chbHideToSysTray = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.chbInTask = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.chbOnTop = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.niNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.numOpacity = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.KryptonGroup8 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel31 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup9 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel30 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblStatLastStart = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblStatSumStart = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel33 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel34 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ProgressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup10 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.KryptonGroup11 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.btnP10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnP1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnS1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonGroup12 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblNázev = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pbScore = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonCheckButton23 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton22 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton21 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonPanel12 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.txDescription = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.chsBtnP = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.chsBtnS = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.bwLoadPicture = New System.ComponentModel.BackgroundWorker()
        Me.pbImage = New System.Windows.Forms.PictureBox()
        Me.chsImages = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.btnP0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnSTop = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.bgLoadIconItems = New System.ComponentModel.BackgroundWorker()
        Me.panZpráva = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel35 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.rtboxMess = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.TabManager = New DevExpress.XtraTab.XtraTabPage()
        Me.KryptonLabel40 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup13 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel39 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup14 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel36 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lbManUmístění = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonLabel41 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel37 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lbEditorÚprava = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.tbNázev = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbDlouhýPopis = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbZpráva = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbPopisek = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbObrázek2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbObrázek1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel47 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel46 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel45 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel44 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel43 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbCíl = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.KryptonLabel42 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pbTest = New System.Windows.Forms.PictureBox()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel51 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel50 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel49 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel48 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNáhledSekce = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel53 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel52 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.numPoložka = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.numSekce = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroup15 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel57 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lbSekceSmazat = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonListBox2 = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonLabel54 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel55 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonListBox3 = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonGroup16 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel58 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblJumpNáhled = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.numUmístění = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lbJumplistItems = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonLabel61 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Tab01Discovery = New System.ComponentModel.BackgroundWorker()
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmStartPoložky = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu(Me.components)
        Me.comStartPoložky = New ComponentFactory.Krypton.Toolkit.KryptonCommand(Me.components)
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.TabBrowser = New DevExpress.XtraTab.XtraTabPage()
        Me.KryptonGroup17 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonButton14 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel60 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel62 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup18 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.webAdressa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton15 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton16 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroup19 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel64 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel65 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbVyhledávač = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbSearchitem = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton17 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroup20 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblStatPoložek = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel56 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblStatCelkemSpuštěno = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel59 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonCommand1 = New ComponentFactory.Krypton.Toolkit.KryptonCommand(Me.components)
        Me.KryptonCheckButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLabel66 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel63 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabHome.SuspendLayout()
        Me.KryptonGroup4.Panel.SuspendLayout()
        CType(Me.KryptonGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup4.SuspendLayout()
        Me.panAktiv.Panel.SuspendLayout()
        CType(Me.panAktiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAktiv.SuspendLayout()
        CType(Me.ProgressBar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAktual.Panel.SuspendLayout()
        CType(Me.panAktual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAktual.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.SuspendLayout()
        Me.TabDiscovery.SuspendLayout()
        Me.KryptonGroup12.Panel.SuspendLayout()
        CType(Me.KryptonGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup12.SuspendLayout()
        Me.KryptonPanel12.Panel.SuspendLayout()
        CType(Me.KryptonPanel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel12.SuspendLayout()
        CType(Me.panZpráva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panZpráva.SuspendLayout()
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbScore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup11.Panel.SuspendLayout()
        CType(Me.KryptonGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup11.SuspendLayout()
        Me.KryptonGroup10.Panel.SuspendLayout()
        CType(Me.KryptonGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup10.SuspendLayout()
        Me.TabManager.SuspendLayout()
        Me.KryptonGroup15.Panel.SuspendLayout()
        CType(Me.KryptonGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup15.SuspendLayout()
        Me.KryptonGroup14.Panel.SuspendLayout()
        CType(Me.KryptonGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup14.SuspendLayout()
        Me.KryptonGroup13.Panel.SuspendLayout()
        CType(Me.KryptonGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup13.SuspendLayout()
        Me.KryptonGroup20.Panel.SuspendLayout()
        CType(Me.KryptonGroup20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup20.SuspendLayout()
        CType(Me.pbTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBrowser.SuspendLayout()
        Me.KryptonGroup17.Panel.SuspendLayout()
        CType(Me.KryptonGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup17.SuspendLayout()
        Me.KryptonGroup18.Panel.SuspendLayout()
        CType(Me.KryptonGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup18.SuspendLayout()
        Me.KryptonGroup16.Panel.SuspendLayout()
        CType(Me.KryptonGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup16.SuspendLayout()
        Me.KryptonGroup3.Panel.SuspendLayout()
        CType(Me.KryptonGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup3.SuspendLayout()
        Me.TabActivation.SuspendLayout()
        Me.KryptonGroup7.Panel.SuspendLayout()
        CType(Me.KryptonGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup7.SuspendLayout()
        Me.KryptonGroup5.Panel.SuspendLayout()
        CType(Me.KryptonGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup5.SuspendLayout()
        Me.KryptonGroup6.Panel.SuspendLayout()
        CType(Me.KryptonGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup6.SuspendLayout()
        Me.PanActZadávání.Panel.SuspendLayout()
        CType(Me.PanActZadávání, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanActZadávání.SuspendLayout()
        Me.TabSettings.SuspendLayout()
        Me.KryptonGroup19.Panel.SuspendLayout()
        CType(Me.KryptonGroup19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup19.SuspendLayout()
        Me.panSetZměny.Panel.SuspendLayout()
        CType(Me.panSetZměny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSetZměny.SuspendLayout()
        Me.KryptonGroup1.Panel.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.SuspendLayout()
        Me.TabAbout.SuspendLayout()
        Me.KryptonGroup8.Panel.SuspendLayout()
        CType(Me.KryptonGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup8.SuspendLayout()
        Me.KryptonGroup9.Panel.SuspendLayout()
        CType(Me.KryptonGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup9.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chsBtnP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chsBtnS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chsImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.TabControl)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(859, 595)
        Me.KryptonPanel1.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(859, 595)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabHome, Me.TabDiscovery, Me.TabManager, Me.TabBrowser, Me.TabActivation, Me.TabSettings, Me.TabAbout})
        Me.TabHome.Text = "Domů"
        Me.TabDiscovery.Text = "Procházení"
        Me.TabManager.Text = "Manažer položek"
        Me.TabBrowser.Text = "Možnosti položek"
        Me.TabActivation.Text = "Aktivace"
        Me.TabSettings.Text = "Nastavení"
        Me.TabAbout.Text = "O programu"
        '
        'TabHome
        '
        Me.TabHome.Controls.Add(Me.KryptonGroup2)
        Me.TabHome.Controls.Add(Me.KryptonGroup4)
        Me.TabHome.Controls.Add(Me.KryptonLabel1)
        Me.TabHome.Image = CType(resources.GetObject("TabHome.Image"), System.Drawing.Image)
        Me.TabHome.Name = "TabHome"
        Me.TabHome.Size = New System.Drawing.Size(807, 587)
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup2.Location = New System.Drawing.Point(8, 321)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        Me.KryptonGroup2.Size = New System.Drawing.Size(793, 8)
        Me.KryptonGroup2.TabIndex = 2
        '
        'KryptonGroup4
        '
        Me.KryptonGroup4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroup4.Location = New System.Drawing.Point(8, 45)
        Me.KryptonGroup4.Name = "KryptonGroup4"
        '
        'KryptonGroup4.Panel
        '
        Me.KryptonGroup4.Panel.Controls.Add(Me.panAktiv)
        Me.KryptonGroup4.Panel.Controls.Add(Me.panAktual)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel34)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel56)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatPoložek)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel59)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatCelkemSpuštěno)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel32)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatSumStart)
        Me.KryptonGroup4.Panel.Controls.Add(Me.KryptonLabel33)
        Me.KryptonGroup4.Panel.Controls.Add(Me.lblStatLastStart)
        Me.KryptonGroup4.Size = New System.Drawing.Size(793, 270)
        Me.KryptonGroup4.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup4.TabIndex = 1
        '
        'panAktiv
        '
        Me.panAktiv.Location = New System.Drawing.Point(10, 10)
        Me.panAktiv.Name = "panAktiv"
        '
        'panAktiv.Panel
        '
        Me.panAktiv.Panel.Controls.Add(Me.KryptonLabel2)
        Me.panAktiv.Panel.Controls.Add(Me.lblStavAktivace)
        Me.panAktiv.Panel.Controls.Add(Me.ProgressBar1)
        Me.panAktiv.Panel.Controls.Add(Me.btnAktivovat)
        Me.panAktiv.Panel.Controls.Add(Me.PictureBox2)
        Me.panAktiv.Size = New System.Drawing.Size(380, 150)
        Me.panAktiv.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.panAktiv.TabIndex = 0
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(200, 29)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Values.Text = "Stav aktivace"
        '
        'lblStavAktivace
        '
        Me.lblStavAktivace.Location = New System.Drawing.Point(10, 38)
        Me.lblStavAktivace.Name = "lblStavAktivace"
        Me.lblStavAktivace.Size = New System.Drawing.Size(280, 36)
        Me.lblStavAktivace.TabIndex = 1
        Me.lblStavAktivace.Values.Text = "Program není aktivován. Některé funkce jsou omezeny."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 80)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Properties.Maximum = 100
        Me.ProgressBar1.Properties.ShowTitle = True
        Me.ProgressBar1.Size = New System.Drawing.Size(280, 20)
        Me.ProgressBar1.TabIndex = 2
        '
        'btnAktivovat
        '
        Me.btnAktivovat.Location = New System.Drawing.Point(10, 112)
        Me.btnAktivovat.Name = "btnAktivovat"
        Me.btnAktivovat.Size = New System.Drawing.Size(180, 25)
        Me.btnAktivovat.TabIndex = 3
        Me.btnAktivovat.TabStop = False
        Me.btnAktivovat.Values.Text = "Aktivovat program"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(300, 38)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'panAktual
        '
        Me.panAktual.Location = New System.Drawing.Point(400, 10)
        Me.panAktual.Name = "panAktual"
        '
        'panAktual.Panel
        '
        Me.panAktual.Panel.Controls.Add(Me.KryptonLabel3)
        Me.panAktual.Panel.Controls.Add(Me.KryptonLabel16)
        Me.panAktual.Panel.Controls.Add(Me.lblWebVerze)
        Me.panAktual.Panel.Controls.Add(Me.KryptonLabel17)
        Me.panAktual.Panel.Controls.Add(Me.lblPcVerze)
        Me.panAktual.Panel.Controls.Add(Me.btnStáhnouNovouVerzi)
        Me.panAktual.Panel.Controls.Add(Me.PictureBox1)
        Me.panAktual.Size = New System.Drawing.Size(380, 150)
        Me.panAktual.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.panAktual.TabIndex = 1
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel3.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(200, 29)
        Me.KryptonLabel3.TabIndex = 0
        Me.KryptonLabel3.Values.Text = "Aktualizace"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(10, 38)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(100, 20)
        Me.KryptonLabel16.TabIndex = 1
        Me.KryptonLabel16.Values.Text = "Verze na webu:"
        '
        'lblWebVerze
        '
        Me.lblWebVerze.Location = New System.Drawing.Point(110, 38)
        Me.lblWebVerze.Name = "lblWebVerze"
        Me.lblWebVerze.Size = New System.Drawing.Size(180, 36)
        Me.lblWebVerze.TabIndex = 2
        Me.lblWebVerze.Values.Text = "Zjišťuje se..."
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Location = New System.Drawing.Point(10, 80)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(100, 20)
        Me.KryptonLabel17.TabIndex = 3
        Me.KryptonLabel17.Values.Text = "Tato verze:"
        '
        'lblPcVerze
        '
        Me.lblPcVerze.Location = New System.Drawing.Point(110, 80)
        Me.lblPcVerze.Name = "lblPcVerze"
        Me.lblPcVerze.Size = New System.Drawing.Size(180, 20)
        Me.lblPcVerze.TabIndex = 4
        Me.lblPcVerze.Values.Text = "-"
        '
        'btnStáhnouNovouVerzi
        '
        Me.btnStáhnouNovouVerzi.Location = New System.Drawing.Point(10, 112)
        Me.btnStáhnouNovouVerzi.Name = "btnStáhnouNovouVerzi"
        Me.btnStáhnouNovouVerzi.Size = New System.Drawing.Size(180, 25)
        Me.btnStáhnouNovouVerzi.TabIndex = 5
        Me.btnStáhnouNovouVerzi.TabStop = False
        Me.btnStáhnouNovouVerzi.Values.Text = "Stáhnout novou verzi"
        Me.btnStáhnouNovouVerzi.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(300, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'KryptonLabel34
        '
        Me.KryptonLabel34.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel34.Location = New System.Drawing.Point(10, 170)
        Me.KryptonLabel34.Name = "KryptonLabel34"
        Me.KryptonLabel34.Size = New System.Drawing.Size(200, 29)
        Me.KryptonLabel34.TabIndex = 2
        Me.KryptonLabel34.Values.Text = "Statistiky"
        '
        'KryptonLabel56
        '
        Me.KryptonLabel56.Location = New System.Drawing.Point(20, 202)
        Me.KryptonLabel56.Name = "KryptonLabel56"
        Me.KryptonLabel56.Size = New System.Drawing.Size(170, 20)
        Me.KryptonLabel56.TabIndex = 3
        Me.KryptonLabel56.Values.Text = "Počet položek:"
        '
        'lblStatPoložek
        '
        Me.lblStatPoložek.Location = New System.Drawing.Point(190, 202)
        Me.lblStatPoložek.Name = "lblStatPoložek"
        Me.lblStatPoložek.Size = New System.Drawing.Size(180, 20)
        Me.lblStatPoložek.TabIndex = 4
        Me.lblStatPoložek.Values.Text = "0"
        '
        'KryptonLabel59
        '
        Me.KryptonLabel59.Location = New System.Drawing.Point(20, 224)
        Me.KryptonLabel59.Name = "KryptonLabel59"
        Me.KryptonLabel59.Size = New System.Drawing.Size(170, 20)
        Me.KryptonLabel59.TabIndex = 5
        Me.KryptonLabel59.Values.Text = "Celkem spuštěno položek:"
        '
        'lblStatCelkemSpuštěno
        '
        Me.lblStatCelkemSpuštěno.Location = New System.Drawing.Point(190, 224)
        Me.lblStatCelkemSpuštěno.Name = "lblStatCelkemSpuštěno"
        Me.lblStatCelkemSpuštěno.Size = New System.Drawing.Size(180, 20)
        Me.lblStatCelkemSpuštěno.TabIndex = 6
        Me.lblStatCelkemSpuštěno.Values.Text = "0"
        '
        'KryptonLabel32
        '
        Me.KryptonLabel32.Location = New System.Drawing.Point(400, 202)
        Me.KryptonLabel32.Name = "KryptonLabel32"
        Me.KryptonLabel32.Size = New System.Drawing.Size(170, 20)
        Me.KryptonLabel32.TabIndex = 7
        Me.KryptonLabel32.Values.Text = "Počet spuštění programu:"
        '
        'lblStatSumStart
        '
        Me.lblStatSumStart.Location = New System.Drawing.Point(570, 202)
        Me.lblStatSumStart.Name = "lblStatSumStart"
        Me.lblStatSumStart.Size = New System.Drawing.Size(200, 20)
        Me.lblStatSumStart.TabIndex = 8
        Me.lblStatSumStart.Values.Text = "0"
        '
        'KryptonLabel33
        '
        Me.KryptonLabel33.Location = New System.Drawing.Point(400, 224)
        Me.KryptonLabel33.Name = "KryptonLabel33"
        Me.KryptonLabel33.Size = New System.Drawing.Size(170, 20)
        Me.KryptonLabel33.TabIndex = 9
        Me.KryptonLabel33.Values.Text = "Poslední spuštění:"
        '
        'lblStatLastStart
        '
        Me.lblStatLastStart.Location = New System.Drawing.Point(570, 224)
        Me.lblStatLastStart.Name = "lblStatLastStart"
        Me.lblStatLastStart.Size = New System.Drawing.Size(200, 20)
        Me.lblStatLastStart.TabIndex = 10
        Me.lblStatLastStart.Values.Text = "-"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel1.Location = New System.Drawing.Point(10, 10)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(250, 29)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Vítejte v Gold! EasyStart"
        '
        'TabDiscovery
        '
        Me.TabDiscovery.Controls.Add(Me.KryptonGroup12)
        Me.TabDiscovery.Controls.Add(Me.KryptonGroup11)
        Me.TabDiscovery.Controls.Add(Me.KryptonGroup10)
        Me.TabDiscovery.Controls.Add(Me.KryptonLabel38)
        Me.TabDiscovery.Image = CType(resources.GetObject("TabDiscovery.Image"), System.Drawing.Image)
        Me.TabDiscovery.Name = "TabDiscovery"
        Me.TabDiscovery.Size = New System.Drawing.Size(807, 587)
        '
        'KryptonGroup12
        '
        Me.KryptonGroup12.Location = New System.Drawing.Point(247, 144)
        Me.KryptonGroup12.Name = "KryptonGroup12"
        '
        'KryptonGroup12.Panel
        '
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonDropButton1)
        Me.KryptonGroup12.Panel.Controls.Add(Me.txDescription)
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonCheckButton23)
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonCheckButton22)
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonCheckButton21)
        Me.KryptonGroup12.Panel.Controls.Add(Me.KryptonPanel12)
        Me.KryptonGroup12.Panel.Controls.Add(Me.pbScore)
        Me.KryptonGroup12.Panel.Controls.Add(Me.lblLabel)
        Me.KryptonGroup12.Panel.Controls.Add(Me.lblNázev)
        Me.KryptonGroup12.Size = New System.Drawing.Size(554, 435)
        Me.KryptonGroup12.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.KryptonGroup12.TabIndex = 16
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.KryptonContextMenu = Me.cmStartPoložky
        Me.KryptonDropButton1.Location = New System.Drawing.Point(381, 397)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.Size = New System.Drawing.Size(150, 30)
        Me.KryptonDropButton1.TabIndex = 1
        Me.KryptonDropButton1.Values.Text = "Spustit"
        '
        'txDescription
        '
        Me.txDescription.Location = New System.Drawing.Point(22, 327)
        Me.txDescription.Name = "txDescription"
        Me.txDescription.ReadOnly = True
        Me.txDescription.Size = New System.Drawing.Size(509, 64)
        Me.txDescription.TabIndex = 2
        Me.txDescription.TabStop = False
        Me.txDescription.Text = ""
        '
        'KryptonCheckButton23
        '
        Me.KryptonCheckButton23.Location = New System.Drawing.Point(468, 238)
        Me.KryptonCheckButton23.Name = "KryptonCheckButton23"
        Me.KryptonCheckButton23.Size = New System.Drawing.Size(63, 76)
        Me.KryptonCheckButton23.TabIndex = 2
        Me.KryptonCheckButton23.TabStop = False
        Me.KryptonCheckButton23.Values.Image = CType(resources.GetObject("KryptonCheckButton23.Values.Image"), System.Drawing.Image)
        Me.KryptonCheckButton23.Values.Text = ""
        '
        'KryptonCheckButton22
        '
        Me.KryptonCheckButton22.Location = New System.Drawing.Point(468, 156)
        Me.KryptonCheckButton22.Name = "KryptonCheckButton22"
        Me.KryptonCheckButton22.Size = New System.Drawing.Size(63, 76)
        Me.KryptonCheckButton22.TabIndex = 1
        Me.KryptonCheckButton22.TabStop = False
        '
        'cmStartPoložky
        '
        Me.cmStartPoložky.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItems1})
        '
        'KryptonContextMenuItems1
        '
        Me.KryptonContextMenuItems1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2})
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.KryptonCommand = Me.comStartPoložky
        Me.KryptonContextMenuItem1.Text = "Sekundární start (program zůstane spuštěný)"
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.KryptonCommand = Me.KryptonCommand1
        Me.KryptonContextMenuItem2.Text = "Upravit položku"
        '
        'comStartPoložky
        '
        Me.comStartPoložky.Text = "Sekundární start"
        '
        'KryptonCommand1
        '
        Me.KryptonCommand1.Text = "Upravit položku"
        '
        'timNeaktivováno
        '
        Me.timNeaktivováno.Interval = 30
        '
        'ToolTip1
        '
        Me.ToolTip1.SetToolTip(Me.KryptonCheckButton21, "Obrázek číslo 1")
        Me.ToolTip1.SetToolTip(Me.KryptonCheckButton22, "Obrázek číslo 2")
        Me.ToolTip1.SetToolTip(Me.KryptonCheckButton23, "Ikona zástupce")
        Me.ToolTip1.SetToolTip(Me.btnSTop, "Nejspouštěnější položky")
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
