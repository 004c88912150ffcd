Partial Class FrmPrincipale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipale))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileEstentionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BmpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JpgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JepgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFIleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangeDimensionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.FreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllFileDimensionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Estensionmnu1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProprieTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BMPTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.JPGTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.JEPGTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.PNGTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.GIFTTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.DirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Directory1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AndSubDirectory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrinTListFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNUPREWIEV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.WizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.ListBoxFiles = New System.Windows.Forms.ListBox()
        Me.CMS1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteFromTheListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAs2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListBoxRisultati = New System.Windows.Forms.ListBox()
        Me.CSM2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonChange = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBoxNumeroDefault = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxRis = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RBfig = New System.Windows.Forms.RadioButton()
        Me.RBimg = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PanelVisio = New System.Windows.Forms.Panel()
        Me.LabelVisio = New System.Windows.Forms.Label()
        Me.PictureBoxVisio = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TSmenu = New System.Windows.Forms.ToolStrip()
        Me.TSBaprifolder = New System.Windows.Forms.ToolStripButton()
        Me.TSBopenfiles = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBdirectoryiniziale = New System.Windows.Forms.ToolStripButton()
        Me.TSBdirfin = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBprint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBprewiev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBabout = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBwizard = New System.Windows.Forms.ToolStripButton()
        Me.TSBreset = New System.Windows.Forms.ToolStripButton()
        Me.SFD1 = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBoxGIU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSU = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStampa = New System.Windows.Forms.PictureBox()
        Me.PictureBoxMOVE = New System.Windows.Forms.PictureBox()
        Me.PictureBoxChange = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.CMS1.SuspendLayout()
        Me.CSM2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelVisio.SuspendLayout()
        CType(Me.PictureBoxVisio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TSmenu.SuspendLayout()
        CType(Me.PictureBoxGIU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMOVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EDitToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(529, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearListsToolStripMenuItem, Me.FileEstentionToolStripMenuItem, Me.ToolStripMenuItem4, Me.OpenFolderToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripMenuItem1, Me.OpenFilesToolStripMenuItem, Me.OpenFIleToolStripMenuItem, Me.ToolStripMenuItem3, Me.SaveAsTSMI, Me.ToolStripMenuItem9, Me.ChangeDimensionToolStripMenuItem, Me.Estensionmnu1, Me.ToolStripMenuItem7, Me.DirectoryToolStripMenuItem, Me.ToolStripMenuItem17, Me.PrintToolStripMenuItem, Me.PrinTListFilesToolStripMenuItem, Me.ToolStripMenuItem2, Me.AboutToolStripMenuItem, Me.ToolStripMenuItem5, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ClearListsToolStripMenuItem
        '
        Me.ClearListsToolStripMenuItem.Name = "ClearListsToolStripMenuItem"
        Me.ClearListsToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ClearListsToolStripMenuItem.Text = "&Clear Lists"
        '
        'FileEstentionToolStripMenuItem
        '
        Me.FileEstentionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BmpToolStripMenuItem, Me.JpgToolStripMenuItem, Me.JepgToolStripMenuItem, Me.PngToolStripMenuItem, Me.GifToolStripMenuItem, Me.ToolStripMenuItem6, Me.AllToolStripMenuItem})
        Me.FileEstentionToolStripMenuItem.Name = "FileEstentionToolStripMenuItem"
        Me.FileEstentionToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.FileEstentionToolStripMenuItem.Text = "File &Estention"
        '
        'BmpToolStripMenuItem
        '
        Me.BmpToolStripMenuItem.Name = "BmpToolStripMenuItem"
        Me.BmpToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.BmpToolStripMenuItem.Text = ".Bmp"
        '
        'JpgToolStripMenuItem
        '
        Me.JpgToolStripMenuItem.Name = "JpgToolStripMenuItem"
        Me.JpgToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.JpgToolStripMenuItem.Text = ".Jpg"
        '
        'JepgToolStripMenuItem
        '
        Me.JepgToolStripMenuItem.Name = "JepgToolStripMenuItem"
        Me.JepgToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.JepgToolStripMenuItem.Text = ".Jepg"
        '
        'PngToolStripMenuItem
        '
        Me.PngToolStripMenuItem.Name = "PngToolStripMenuItem"
        Me.PngToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.PngToolStripMenuItem.Text = ".Png"
        '
        'GifToolStripMenuItem
        '
        Me.GifToolStripMenuItem.Name = "GifToolStripMenuItem"
        Me.GifToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.GifToolStripMenuItem.Text = ".Gif"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(99, 6)
        '
        'AllToolStripMenuItem
        '
        Me.AllToolStripMenuItem.Checked = True
        Me.AllToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllToolStripMenuItem.Name = "AllToolStripMenuItem"
        Me.AllToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.AllToolStripMenuItem.Text = "&All"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(176, 6)
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        Me.OpenFolderToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.OpenFolderToolStripMenuItem.Text = "&Open Start Folder ..."
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.OpenToolStripMenuItem.Text = "Open &Final Folder ..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(176, 6)
        '
        'OpenFilesToolStripMenuItem
        '
        Me.OpenFilesToolStripMenuItem.Name = "OpenFilesToolStripMenuItem"
        Me.OpenFilesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.OpenFilesToolStripMenuItem.Text = "Open &Files ..."
        '
        'OpenFIleToolStripMenuItem
        '
        Me.OpenFIleToolStripMenuItem.Name = "OpenFIleToolStripMenuItem"
        Me.OpenFIleToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.OpenFIleToolStripMenuItem.Text = "Open F&Ile ..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(176, 6)
        '
        'SaveAsTSMI
        '
        Me.SaveAsTSMI.Enabled = False
        Me.SaveAsTSMI.Name = "SaveAsTSMI"
        Me.SaveAsTSMI.Size = New System.Drawing.Size(179, 22)
        Me.SaveAsTSMI.Text = "&Save as ..."
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(176, 6)
        '
        'ChangeDimensionToolStripMenuItem
        '
        Me.ChangeDimensionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem10, Me.FreeToolStripMenuItem, Me.ToolStripMenuItem19, Me.AllFileDimensionToolStripMenuItem})
        Me.ChangeDimensionToolStripMenuItem.Name = "ChangeDimensionToolStripMenuItem"
        Me.ChangeDimensionToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ChangeDimensionToolStripMenuItem.Text = "Change &Dimension"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Checked = True
        Me.ToolStripMenuItem11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItem11.Text = "100%"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItem12.Text = "50%"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItem13.Text = "25%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(166, 6)
        '
        'FreeToolStripMenuItem
        '
        Me.FreeToolStripMenuItem.Name = "FreeToolStripMenuItem"
        Me.FreeToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.FreeToolStripMenuItem.Text = "&Free..."
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(166, 6)
        '
        'AllFileDimensionToolStripMenuItem
        '
        Me.AllFileDimensionToolStripMenuItem.Name = "AllFileDimensionToolStripMenuItem"
        Me.AllFileDimensionToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AllFileDimensionToolStripMenuItem.Text = "&All File Dimension"
        '
        'Estensionmnu1
        '
        Me.Estensionmnu1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProprieTSMI, Me.ToolStripMenuItem8, Me.BMPTSMI, Me.JPGTSMI, Me.JEPGTSMI, Me.PNGTSMI, Me.GIFTTSMI})
        Me.Estensionmnu1.Name = "Estensionmnu1"
        Me.Estensionmnu1.Size = New System.Drawing.Size(179, 22)
        Me.Estensionmnu1.Text = "Change E&Stensions"
        '
        'ProprieTSMI
        '
        Me.ProprieTSMI.Checked = True
        Me.ProprieTSMI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ProprieTSMI.Name = "ProprieTSMI"
        Me.ProprieTSMI.Size = New System.Drawing.Size(158, 22)
        Me.ProprieTSMI.Text = "&Own extensions"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(155, 6)
        '
        'BMPTSMI
        '
        Me.BMPTSMI.Name = "BMPTSMI"
        Me.BMPTSMI.Size = New System.Drawing.Size(158, 22)
        Me.BMPTSMI.Text = "&BMP"
        '
        'JPGTSMI
        '
        Me.JPGTSMI.Name = "JPGTSMI"
        Me.JPGTSMI.Size = New System.Drawing.Size(158, 22)
        Me.JPGTSMI.Text = "&JPG"
        '
        'JEPGTSMI
        '
        Me.JEPGTSMI.Name = "JEPGTSMI"
        Me.JEPGTSMI.Size = New System.Drawing.Size(158, 22)
        Me.JEPGTSMI.Text = "J&EPG"
        '
        'PNGTSMI
        '
        Me.PNGTSMI.Name = "PNGTSMI"
        Me.PNGTSMI.Size = New System.Drawing.Size(158, 22)
        Me.PNGTSMI.Text = "&PNG"
        '
        'GIFTTSMI
        '
        Me.GIFTTSMI.Name = "GIFTTSMI"
        Me.GIFTTSMI.Size = New System.Drawing.Size(158, 22)
        Me.GIFTTSMI.Text = "&GIFT"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(176, 6)
        '
        'DirectoryToolStripMenuItem
        '
        Me.DirectoryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Directory1, Me.AndSubDirectory})
        Me.DirectoryToolStripMenuItem.Name = "DirectoryToolStripMenuItem"
        Me.DirectoryToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DirectoryToolStripMenuItem.Text = "&Directory"
        '
        'Directory1
        '
        Me.Directory1.Checked = True
        Me.Directory1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Directory1.Name = "Directory1"
        Me.Directory1.Size = New System.Drawing.Size(167, 22)
        Me.Directory1.Text = "&Directory"
        '
        'AndSubDirectory
        '
        Me.AndSubDirectory.Name = "AndSubDirectory"
        Me.AndSubDirectory.Size = New System.Drawing.Size(167, 22)
        Me.AndSubDirectory.Text = "&And SubDirectory"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(176, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.PrintToolStripMenuItem.Text = "&Print ..."
        '
        'PrinTListFilesToolStripMenuItem
        '
        Me.PrinTListFilesToolStripMenuItem.Name = "PrinTListFilesToolStripMenuItem"
        Me.PrinTListFilesToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.PrinTListFilesToolStripMenuItem.Text = "Prin&T List Files ..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(176, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(176, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.CloseToolStripMenuItem.Text = "Close &Exit"
        '
        'EDitToolStripMenuItem
        '
        Me.EDitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNUPREWIEV, Me.ToolStripMenuItem14, Me.WizardToolStripMenuItem})
        Me.EDitToolStripMenuItem.Name = "EDitToolStripMenuItem"
        Me.EDitToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.EDitToolStripMenuItem.Text = "&EDit"
        '
        'MNUPREWIEV
        '
        Me.MNUPREWIEV.Checked = True
        Me.MNUPREWIEV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MNUPREWIEV.Name = "MNUPREWIEV"
        Me.MNUPREWIEV.Size = New System.Drawing.Size(115, 22)
        Me.MNUPREWIEV.Text = "&Prewiev"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(112, 6)
        '
        'WizardToolStripMenuItem
        '
        Me.WizardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromImageToolStripMenuItem, Me.FromFolderToolStripMenuItem})
        Me.WizardToolStripMenuItem.Name = "WizardToolStripMenuItem"
        Me.WizardToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.WizardToolStripMenuItem.Text = "&Wizard"
        '
        'FromImageToolStripMenuItem
        '
        Me.FromImageToolStripMenuItem.Checked = True
        Me.FromImageToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FromImageToolStripMenuItem.Name = "FromImageToolStripMenuItem"
        Me.FromImageToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.FromImageToolStripMenuItem.Text = "From &Images"
        '
        'FromFolderToolStripMenuItem
        '
        Me.FromFolderToolStripMenuItem.Name = "FromFolderToolStripMenuItem"
        Me.FromFolderToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.FromFolderToolStripMenuItem.Text = "From & Folder"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.HelpToolStripMenuItem1.Text = "&Help ..."
        '
        'ListBoxFiles
        '
        Me.ListBoxFiles.ContextMenuStrip = Me.CMS1
        Me.ListBoxFiles.FormattingEnabled = True
        Me.ListBoxFiles.HorizontalScrollbar = True
        Me.ListBoxFiles.Location = New System.Drawing.Point(11, 75)
        Me.ListBoxFiles.Name = "ListBoxFiles"
        Me.ListBoxFiles.Size = New System.Drawing.Size(456, 95)
        Me.ListBoxFiles.TabIndex = 1
        '
        'CMS1
        '
        Me.CMS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteFromTheListToolStripMenuItem, Me.SaveAs2, Me.ToolStripMenuItem16, Me.PrintToolStripMenuItem2})
        Me.CMS1.Name = "CMS1"
        Me.CMS1.Size = New System.Drawing.Size(180, 76)
        '
        'DeleteFromTheListToolStripMenuItem
        '
        Me.DeleteFromTheListToolStripMenuItem.Enabled = False
        Me.DeleteFromTheListToolStripMenuItem.Name = "DeleteFromTheListToolStripMenuItem"
        Me.DeleteFromTheListToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.DeleteFromTheListToolStripMenuItem.Text = "Delete From the List"
        '
        'SaveAs2
        '
        Me.SaveAs2.Enabled = False
        Me.SaveAs2.Name = "SaveAs2"
        Me.SaveAs2.Size = New System.Drawing.Size(179, 22)
        Me.SaveAs2.Text = "Save as ..."
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(176, 6)
        '
        'PrintToolStripMenuItem2
        '
        Me.PrintToolStripMenuItem2.Enabled = False
        Me.PrintToolStripMenuItem2.Name = "PrintToolStripMenuItem2"
        Me.PrintToolStripMenuItem2.Size = New System.Drawing.Size(179, 22)
        Me.PrintToolStripMenuItem2.Text = "&Print ..."
        '
        'ListBoxRisultati
        '
        Me.ListBoxRisultati.ContextMenuStrip = Me.CSM2
        Me.ListBoxRisultati.FormattingEnabled = True
        Me.ListBoxRisultati.HorizontalScrollbar = True
        Me.ListBoxRisultati.Location = New System.Drawing.Point(11, 176)
        Me.ListBoxRisultati.Name = "ListBoxRisultati"
        Me.ListBoxRisultati.Size = New System.Drawing.Size(505, 95)
        Me.ListBoxRisultati.TabIndex = 2
        '
        'CSM2
        '
        Me.CSM2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveAsToolStripMenuItem, Me.ToolStripMenuItem15, Me.PrintToolStripMenuItem1, Me.ToolStripMenuItem18, Me.RenameTSMI})
        Me.CSM2.Name = "CSM2"
        Me.CSM2.Size = New System.Drawing.Size(127, 82)
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SaveAsToolStripMenuItem.Text = "&Save as .."
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(123, 6)
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.Enabled = False
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.PrintToolStripMenuItem1.Text = "&Print..."
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(123, 6)
        '
        'RenameTSMI
        '
        Me.RenameTSMI.Enabled = False
        Me.RenameTSMI.Name = "RenameTSMI"
        Me.RenameTSMI.Size = New System.Drawing.Size(126, 22)
        Me.RenameTSMI.Text = "&Rename..."
        '
        'ButtonChange
        '
        Me.ButtonChange.Location = New System.Drawing.Point(424, 277)
        Me.ButtonChange.Name = "ButtonChange"
        Me.ButtonChange.Size = New System.Drawing.Size(92, 41)
        Me.ButtonChange.TabIndex = 3
        Me.ButtonChange.Text = "&Cange"
        Me.ButtonChange.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Controls.Add(Me.TextBoxNumeroDefault)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBoxRis)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.RBfig)
        Me.Panel1.Controls.Add(Me.RBimg)
        Me.Panel1.Location = New System.Drawing.Point(12, 277)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 93)
        Me.Panel1.TabIndex = 4
        '
        'TextBoxNumeroDefault
        '
        Me.TextBoxNumeroDefault.Location = New System.Drawing.Point(263, 52)
        Me.TextBoxNumeroDefault.Name = "TextBoxNumeroDefault"
        Me.TextBoxNumeroDefault.Size = New System.Drawing.Size(99, 20)
        Me.TextBoxNumeroDefault.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(188, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Start Number"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(191, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 4
        '
        'TextBoxRis
        '
        Me.TextBoxRis.BackColor = System.Drawing.Color.Red
        Me.TextBoxRis.Enabled = False
        Me.TextBoxRis.Location = New System.Drawing.Point(186, 20)
        Me.TextBoxRis.Name = "TextBoxRis"
        Me.TextBoxRis.Size = New System.Drawing.Size(176, 20)
        Me.TextBoxRis.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(68, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 49)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "C&Ustom"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RBfig
        '
        Me.RBfig.AutoSize = True
        Me.RBfig.BackColor = System.Drawing.Color.White
        Me.RBfig.Location = New System.Drawing.Point(17, 53)
        Me.RBfig.Name = "RBfig"
        Me.RBfig.Size = New System.Drawing.Size(42, 17)
        Me.RBfig.TabIndex = 1
        Me.RBfig.Text = "FIG"
        Me.RBfig.UseVisualStyleBackColor = False
        '
        'RBimg
        '
        Me.RBimg.AutoSize = True
        Me.RBimg.BackColor = System.Drawing.Color.White
        Me.RBimg.Checked = True
        Me.RBimg.Location = New System.Drawing.Point(17, 21)
        Me.RBimg.Name = "RBimg"
        Me.RBimg.Size = New System.Drawing.Size(45, 17)
        Me.RBimg.TabIndex = 0
        Me.RBimg.TabStop = True
        Me.RBimg.Text = "IMG"
        Me.RBimg.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(424, 329)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 38)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "&Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PanelVisio
        '
        Me.PanelVisio.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PanelVisio.Controls.Add(Me.LabelVisio)
        Me.PanelVisio.Controls.Add(Me.PictureBoxVisio)
        Me.PanelVisio.Location = New System.Drawing.Point(367, 20)
        Me.PanelVisio.Name = "PanelVisio"
        Me.PanelVisio.Size = New System.Drawing.Size(150, 150)
        Me.PanelVisio.TabIndex = 6
        Me.PanelVisio.Visible = False
        '
        'LabelVisio
        '
        Me.LabelVisio.AutoSize = True
        Me.LabelVisio.BackColor = System.Drawing.Color.AntiqueWhite
        Me.LabelVisio.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVisio.Location = New System.Drawing.Point(31, 9)
        Me.LabelVisio.Name = "LabelVisio"
        Me.LabelVisio.Size = New System.Drawing.Size(80, 23)
        Me.LabelVisio.TabIndex = 1
        Me.LabelVisio.Text = "PREWIEV"
        '
        'PictureBoxVisio
        '
        Me.PictureBoxVisio.Location = New System.Drawing.Point(22, 38)
        Me.PictureBoxVisio.Name = "PictureBoxVisio"
        Me.PictureBoxVisio.Size = New System.Drawing.Size(100, 100)
        Me.PictureBoxVisio.TabIndex = 0
        Me.PictureBoxVisio.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'TSmenu
        '
        Me.TSmenu.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TSmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBaprifolder, Me.TSBopenfiles, Me.ToolStripSeparator1, Me.TSBdirectoryiniziale, Me.TSBdirfin, Me.ToolStripSeparator2, Me.TSBprint, Me.ToolStripSeparator3, Me.TSBprewiev, Me.ToolStripSeparator4, Me.TSBabout, Me.ToolStripSeparator5, Me.TSBwizard, Me.TSBreset})
        Me.TSmenu.Location = New System.Drawing.Point(0, 24)
        Me.TSmenu.Name = "TSmenu"
        Me.TSmenu.Size = New System.Drawing.Size(529, 39)
        Me.TSmenu.TabIndex = 7
        Me.TSmenu.Text = "ToolStrip1"
        '
        'TSBaprifolder
        '
        Me.TSBaprifolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBaprifolder.Image = My.Resources.Resources.apri
        Me.TSBaprifolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBaprifolder.Name = "TSBaprifolder"
        Me.TSBaprifolder.Size = New System.Drawing.Size(36, 36)
        Me.TSBaprifolder.Text = "ToolStripButton1"
        Me.TSBaprifolder.ToolTipText = " Open Folder "
        '
        'TSBopenfiles
        '
        Me.TSBopenfiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBopenfiles.Image = My.Resources.Resources.files
        Me.TSBopenfiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBopenfiles.Name = "TSBopenfiles"
        Me.TSBopenfiles.Size = New System.Drawing.Size(36, 36)
        Me.TSBopenfiles.Text = "ToolStripButton1"
        Me.TSBopenfiles.ToolTipText = " Open Files "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'TSBdirectoryiniziale
        '
        Me.TSBdirectoryiniziale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBdirectoryiniziale.Image = My.Resources.Resources.diniz
        Me.TSBdirectoryiniziale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBdirectoryiniziale.Name = "TSBdirectoryiniziale"
        Me.TSBdirectoryiniziale.Size = New System.Drawing.Size(36, 36)
        Me.TSBdirectoryiniziale.Text = "ToolStripButton1"
        Me.TSBdirectoryiniziale.ToolTipText = "Open Initial Folder "
        '
        'TSBdirfin
        '
        Me.TSBdirfin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBdirfin.Image = My.Resources.Resources.dfin
        Me.TSBdirfin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBdirfin.Name = "TSBdirfin"
        Me.TSBdirfin.Size = New System.Drawing.Size(36, 36)
        Me.TSBdirfin.Text = "ToolStripButton1"
        Me.TSBdirfin.ToolTipText = " Open Final Folder "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'TSBprint
        '
        Me.TSBprint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBprint.Image = My.Resources.Resources._66print0755
        Me.TSBprint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBprint.Name = "TSBprint"
        Me.TSBprint.Size = New System.Drawing.Size(36, 36)
        Me.TSBprint.Text = "ToolStripButton1"
        Me.TSBprint.ToolTipText = " Print "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'TSBprewiev
        '
        Me.TSBprewiev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBprewiev.Image = My.Resources.Resources.prew
        Me.TSBprewiev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBprewiev.Name = "TSBprewiev"
        Me.TSBprewiev.Size = New System.Drawing.Size(36, 36)
        Me.TSBprewiev.Text = "ToolStripButton1"
        Me.TSBprewiev.ToolTipText = " Prewiev "
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'TSBabout
        '
        Me.TSBabout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBabout.Image = My.Resources.Resources.about
        Me.TSBabout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBabout.Name = "TSBabout"
        Me.TSBabout.Size = New System.Drawing.Size(36, 36)
        Me.TSBabout.Text = "ToolStripButton1"
        Me.TSBabout.ToolTipText = " About "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'TSBwizard
        '
        Me.TSBwizard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBwizard.Image = My.Resources.Resources.w
        Me.TSBwizard.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBwizard.Name = "TSBwizard"
        Me.TSBwizard.Size = New System.Drawing.Size(36, 36)
        Me.TSBwizard.ToolTipText = " Wizard "
        '
        'TSBreset
        '
        Me.TSBreset.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBreset.Image = My.Resources.Resources.reset
        Me.TSBreset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBreset.Name = "TSBreset"
        Me.TSBreset.Size = New System.Drawing.Size(36, 36)
        Me.TSBreset.Text = "ToolStripButton1"
        Me.TSBreset.ToolTipText = " Reset "
        '
        'PictureBoxGIU
        '
        Me.PictureBoxGIU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxGIU.Image = My.Resources.Resources.down
        Me.PictureBoxGIU.Location = New System.Drawing.Point(480, 138)
        Me.PictureBoxGIU.Name = "PictureBoxGIU"
        Me.PictureBoxGIU.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxGIU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxGIU.TabIndex = 9
        Me.PictureBoxGIU.TabStop = False
        '
        'PictureBoxSU
        '
        Me.PictureBoxSU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSU.Image = My.Resources.Resources.up
        Me.PictureBoxSU.Location = New System.Drawing.Point(480, 75)
        Me.PictureBoxSU.Name = "PictureBoxSU"
        Me.PictureBoxSU.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxSU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSU.TabIndex = 8
        Me.PictureBoxSU.TabStop = False
        '
        'PictureBoxStampa
        '
        Me.PictureBoxStampa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxStampa.Location = New System.Drawing.Point(326, 201)
        Me.PictureBoxStampa.Name = "PictureBoxStampa"
        Me.PictureBoxStampa.Size = New System.Drawing.Size(76, 49)
        Me.PictureBoxStampa.TabIndex = 10
        Me.PictureBoxStampa.TabStop = False
        Me.PictureBoxStampa.Visible = False
        '
        'PictureBoxMOVE
        '
        Me.PictureBoxMOVE.Image = My.Resources.Resources.updown
        Me.PictureBoxMOVE.Location = New System.Drawing.Point(480, 107)
        Me.PictureBoxMOVE.Name = "PictureBoxMOVE"
        Me.PictureBoxMOVE.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxMOVE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxMOVE.TabIndex = 11
        Me.PictureBoxMOVE.TabStop = False
        '
        'PictureBoxChange
        '
        Me.PictureBoxChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxChange.Location = New System.Drawing.Point(206, 202)
        Me.PictureBoxChange.Name = "PictureBoxChange"
        Me.PictureBoxChange.Size = New System.Drawing.Size(101, 48)
        Me.PictureBoxChange.TabIndex = 12
        Me.PictureBoxChange.TabStop = False
        Me.PictureBoxChange.Visible = False
        '
        'FrmPrincipale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 381)
        Me.Controls.Add(Me.PanelVisio)
        Me.Controls.Add(Me.PictureBoxChange)
        Me.Controls.Add(Me.PictureBoxStampa)
        Me.Controls.Add(Me.PictureBoxGIU)
        Me.Controls.Add(Me.PictureBoxSU)
        Me.Controls.Add(Me.TSmenu)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonChange)
        Me.Controls.Add(Me.ListBoxRisultati)
        Me.Controls.Add(Me.ListBoxFiles)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBoxMOVE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmPrincipale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Name - Change Name, rotation and Dimension  of the mage Files"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.CMS1.ResumeLayout(False)
        Me.CSM2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelVisio.ResumeLayout(False)
        Me.PanelVisio.PerformLayout()
        CType(Me.PictureBoxVisio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TSmenu.ResumeLayout(False)
        Me.TSmenu.PerformLayout()
        CType(Me.PictureBoxGIU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMOVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
