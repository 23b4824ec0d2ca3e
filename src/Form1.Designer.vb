<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparateLines = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenAsText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExportDataBy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuINFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSearch2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.byPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.byNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePOLPODToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListDG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListReefer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuListOOG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatistics = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.sCOUNT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.sTTLWeight = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblShowHideInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.fVerStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AuthorLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.gbHeaderData = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MessageID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContainerInfoPanel = New System.Windows.Forms.Panel()
        Me.gbIMDG = New System.Windows.Forms.GroupBox()
        Me.LV_DG = New System.Windows.Forms.ListView()
        Me.cClass = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cUN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cWeight = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gbEDISource = New System.Windows.Forms.GroupBox()
        Me.TEDISource = New System.Windows.Forms.TextBox()
        Me.gbBASICDETAILS = New System.Windows.Forms.GroupBox()
        Me.ORRR = New System.Windows.Forms.Label()
        Me.OLLL = New System.Windows.Forms.Label()
        Me.OAAA = New System.Windows.Forms.Label()
        Me.OFFF = New System.Windows.Forms.Label()
        Me.OHHH = New System.Windows.Forms.Label()
        Me.Loperator = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Lpos = New System.Windows.Forms.Label()
        Me.Lpol = New System.Windows.Forms.Label()
        Me.Lpod = New System.Windows.Forms.Label()
        Me.Tdescription = New System.Windows.Forms.Label()
        Me.Lnum = New System.Windows.Forms.Label()
        Me.gbCONTAINERIMAGE = New System.Windows.Forms.GroupBox()
        Me.btnShowContainerInfo = New System.Windows.Forms.Button()
        Me.pbCONTAINER = New System.Windows.Forms.PictureBox()
        Me.Ltype = New System.Windows.Forms.Label()
        Me.Ltemp = New System.Windows.Forms.Label()
        Me.Lweight = New System.Windows.Forms.Label()
        Me.Lvgm = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbHeaderData.SuspendLayout()
        Me.ContainerInfoPanel.SuspendLayout()
        Me.gbIMDG.SuspendLayout()
        Me.gbEDISource.SuspendLayout()
        Me.gbBASICDETAILS.SuspendLayout()
        Me.gbCONTAINERIMAGE.SuspendLayout()
        CType(Me.pbCONTAINER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AllowUserToResizeRows = False
        Me.DGV1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DGV1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV1.Location = New System.Drawing.Point(0, 221)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV1.Size = New System.Drawing.Size(964, 247)
        Me.DGV1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuINFO, Me.mnuTools, Me.mnuListDG, Me.mnuListReefer, Me.mnuListOOG, Me.mnuStatistics})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(964, 33)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenFile, Me.mnuSeparateLines, Me.mnuOpenAsText, Me.ToolStripMenuItem3, Me.mnuExportDataBy, Me.ToolStripSeparator5, Me.mnuSaveAs, Me.ToolStripSeparator1, Me.mnuAbout, Me.mnuExit})
        Me.mnuFile.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuFile.ForeColor = System.Drawing.Color.White
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.ShowShortcutKeys = False
        Me.mnuFile.Size = New System.Drawing.Size(50, 33)
        Me.mnuFile.Text = "FILE"
        '
        'mnuOpenFile
        '
        Me.mnuOpenFile.BackColor = System.Drawing.Color.Transparent
        Me.mnuOpenFile.ForeColor = System.Drawing.Color.Black
        Me.mnuOpenFile.Image = CType(resources.GetObject("mnuOpenFile.Image"), System.Drawing.Image)
        Me.mnuOpenFile.Name = "mnuOpenFile"
        Me.mnuOpenFile.Size = New System.Drawing.Size(254, 22)
        Me.mnuOpenFile.Text = "OPEN"
        '
        'mnuSeparateLines
        '
        Me.mnuSeparateLines.BackColor = System.Drawing.Color.Transparent
        Me.mnuSeparateLines.Enabled = False
        Me.mnuSeparateLines.ForeColor = System.Drawing.Color.Black
        Me.mnuSeparateLines.Image = CType(resources.GetObject("mnuSeparateLines.Image"), System.Drawing.Image)
        Me.mnuSeparateLines.Name = "mnuSeparateLines"
        Me.mnuSeparateLines.Size = New System.Drawing.Size(254, 22)
        Me.mnuSeparateLines.Text = "SEPARATE FILE BY LINES"
        '
        'mnuOpenAsText
        '
        Me.mnuOpenAsText.BackColor = System.Drawing.Color.Transparent
        Me.mnuOpenAsText.Enabled = False
        Me.mnuOpenAsText.ForeColor = System.Drawing.Color.Black
        Me.mnuOpenAsText.Image = CType(resources.GetObject("mnuOpenAsText.Image"), System.Drawing.Image)
        Me.mnuOpenAsText.Name = "mnuOpenAsText"
        Me.mnuOpenAsText.Size = New System.Drawing.Size(254, 22)
        Me.mnuOpenAsText.Text = "VIEW FILE AS TEXT"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(251, 6)
        '
        'mnuExportDataBy
        '
        Me.mnuExportDataBy.Enabled = False
        Me.mnuExportDataBy.Name = "mnuExportDataBy"
        Me.mnuExportDataBy.Size = New System.Drawing.Size(254, 22)
        Me.mnuExportDataBy.Text = "EXPORT DATA"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(251, 6)
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.BackColor = System.Drawing.Color.Transparent
        Me.mnuSaveAs.Enabled = False
        Me.mnuSaveAs.ForeColor = System.Drawing.Color.Black
        Me.mnuSaveAs.Image = CType(resources.GetObject("mnuSaveAs.Image"), System.Drawing.Image)
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(254, 22)
        Me.mnuSaveAs.Text = "SAVE TABLE AS..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(251, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuAbout.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuAbout.Image = CType(resources.GetObject("mnuAbout.Image"), System.Drawing.Image)
        Me.mnuAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.ShowShortcutKeys = False
        Me.mnuAbout.Size = New System.Drawing.Size(254, 22)
        Me.mnuAbout.Text = "ABOUT..."
        Me.mnuAbout.ToolTipText = "About..."
        '
        'mnuExit
        '
        Me.mnuExit.BackColor = System.Drawing.Color.Transparent
        Me.mnuExit.ForeColor = System.Drawing.Color.Black
        Me.mnuExit.Image = CType(resources.GetObject("mnuExit.Image"), System.Drawing.Image)
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(254, 22)
        Me.mnuExit.Text = "EXIT"
        '
        'mnuINFO
        '
        Me.mnuINFO.BackColor = System.Drawing.Color.Transparent
        Me.mnuINFO.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuINFO.ForeColor = System.Drawing.Color.White
        Me.mnuINFO.Image = CType(resources.GetObject("mnuINFO.Image"), System.Drawing.Image)
        Me.mnuINFO.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuINFO.Name = "mnuINFO"
        Me.mnuINFO.ShowShortcutKeys = False
        Me.mnuINFO.Size = New System.Drawing.Size(70, 33)
        Me.mnuINFO.Text = "INFO"
        Me.mnuINFO.ToolTipText = "Simple File Header Info"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSearch2, Me.ChangePOLPODToolStripMenuItem})
        Me.mnuTools.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuTools.Image = CType(resources.GetObject("mnuTools.Image"), System.Drawing.Image)
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(87, 33)
        Me.mnuTools.Text = "TOOLS"
        '
        'mnuSearch2
        '
        Me.mnuSearch2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.byPosition, Me.byNumber})
        Me.mnuSearch2.Image = CType(resources.GetObject("mnuSearch2.Image"), System.Drawing.Image)
        Me.mnuSearch2.Name = "mnuSearch2"
        Me.mnuSearch2.Size = New System.Drawing.Size(198, 22)
        Me.mnuSearch2.Text = "Search"
        '
        'byPosition
        '
        Me.byPosition.Name = "byPosition"
        Me.byPosition.Size = New System.Drawing.Size(128, 22)
        Me.byPosition.Text = "Position"
        '
        'byNumber
        '
        Me.byNumber.Name = "byNumber"
        Me.byNumber.Size = New System.Drawing.Size(128, 22)
        Me.byNumber.Text = "Number"
        '
        'ChangePOLPODToolStripMenuItem
        '
        Me.ChangePOLPODToolStripMenuItem.Name = "ChangePOLPODToolStripMenuItem"
        Me.ChangePOLPODToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ChangePOLPODToolStripMenuItem.Text = "Change POL/POD"
        '
        'mnuListDG
        '
        Me.mnuListDG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuListDG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mnuListDG.Image = CType(resources.GetObject("mnuListDG.Image"), System.Drawing.Image)
        Me.mnuListDG.Name = "mnuListDG"
        Me.mnuListDG.Size = New System.Drawing.Size(72, 33)
        Me.mnuListDG.Text = "IMDG"
        Me.mnuListDG.ToolTipText = "Show IMDG Only (Right click to show all)"
        '
        'mnuListReefer
        '
        Me.mnuListReefer.BackColor = System.Drawing.Color.Transparent
        Me.mnuListReefer.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuListReefer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mnuListReefer.Image = CType(resources.GetObject("mnuListReefer.Image"), System.Drawing.Image)
        Me.mnuListReefer.Name = "mnuListReefer"
        Me.mnuListReefer.Size = New System.Drawing.Size(97, 33)
        Me.mnuListReefer.Text = "REEFER"
        Me.mnuListReefer.ToolTipText = "Show REEFERS Only (Right click to show all)"
        '
        'mnuListOOG
        '
        Me.mnuListOOG.BackColor = System.Drawing.Color.Transparent
        Me.mnuListOOG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.mnuListOOG.Image = CType(resources.GetObject("mnuListOOG.Image"), System.Drawing.Image)
        Me.mnuListOOG.Name = "mnuListOOG"
        Me.mnuListOOG.Size = New System.Drawing.Size(71, 33)
        Me.mnuListOOG.Text = "OOG"
        Me.mnuListOOG.ToolTipText = "Show OOG Only (Right click to show all)"
        '
        'mnuStatistics
        '
        Me.mnuStatistics.BackColor = System.Drawing.Color.Transparent
        Me.mnuStatistics.Enabled = False
        Me.mnuStatistics.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.mnuStatistics.ForeColor = System.Drawing.Color.White
        Me.mnuStatistics.Image = CType(resources.GetObject("mnuStatistics.Image"), System.Drawing.Image)
        Me.mnuStatistics.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuStatistics.Name = "mnuStatistics"
        Me.mnuStatistics.ShowShortcutKeys = False
        Me.mnuStatistics.Size = New System.Drawing.Size(107, 33)
        Me.mnuStatistics.Text = "STATISTIC"
        Me.mnuStatistics.ToolTipText = "Simple Statistic"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sCOUNT, Me.ToolStripSeparator3, Me.sTTLWeight, Me.ToolStripSeparator4, Me.lblShowHideInfo, Me.fVerStatus, Me.ToolStripSeparator2, Me.AuthorLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 638)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(964, 23)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'sCOUNT
        '
        Me.sCOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.sCOUNT.ForeColor = System.Drawing.Color.Yellow
        Me.sCOUNT.Name = "sCOUNT"
        Me.sCOUNT.Size = New System.Drawing.Size(47, 18)
        Me.sCOUNT.Text = "          "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'sTTLWeight
        '
        Me.sTTLWeight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.sTTLWeight.ForeColor = System.Drawing.Color.Yellow
        Me.sTTLWeight.Name = "sTTLWeight"
        Me.sTTLWeight.Size = New System.Drawing.Size(47, 18)
        Me.sTTLWeight.Text = "          "
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'lblShowHideInfo
        '
        Me.lblShowHideInfo.ActiveLinkColor = System.Drawing.Color.Turquoise
        Me.lblShowHideInfo.Font = New System.Drawing.Font("Arial", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblShowHideInfo.ForeColor = System.Drawing.Color.Turquoise
        Me.lblShowHideInfo.IsLink = True
        Me.lblShowHideInfo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblShowHideInfo.LinkColor = System.Drawing.Color.Turquoise
        Me.lblShowHideInfo.Name = "lblShowHideInfo"
        Me.lblShowHideInfo.Size = New System.Drawing.Size(64, 18)
        Me.lblShowHideInfo.Text = "Hide Info"
        Me.lblShowHideInfo.VisitedLinkColor = System.Drawing.Color.Turquoise
        '
        'fVerStatus
        '
        Me.fVerStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.fVerStatus.ForeColor = System.Drawing.Color.Yellow
        Me.fVerStatus.Name = "fVerStatus"
        Me.fVerStatus.Size = New System.Drawing.Size(629, 18)
        Me.fVerStatus.Spring = True
        Me.fVerStatus.Text = "                                  "
        Me.fVerStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'AuthorLabel
        '
        Me.AuthorLabel.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AuthorLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AuthorLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AuthorLabel.IsLink = True
        Me.AuthorLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.AuthorLabel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AuthorLabel.Name = "AuthorLabel"
        Me.AuthorLabel.Size = New System.Drawing.Size(121, 18)
        Me.AuthorLabel.Text = "Author: John Smith"
        Me.AuthorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AuthorLabel.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'OFD
        '
        Me.OFD.Filter = "BAPLIE|*.edi;*.txt"
        '
        'SFD
        '
        Me.SFD.Filter = "Excel CSV|*.csv|Text File|*.txt"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeaderPanel.Controls.Add(Me.GroupBox3)
        Me.HeaderPanel.Controls.Add(Me.GroupBox2)
        Me.HeaderPanel.Controls.Add(Me.gbHeaderData)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 33)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(964, 188)
        Me.HeaderPanel.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TextBox13)
        Me.GroupBox3.Controls.Add(Me.TextBox12)
        Me.GroupBox3.Controls.Add(Me.TextBox11)
        Me.GroupBox3.Controls.Add(Me.TextBox10)
        Me.GroupBox3.Controls.Add(Me.TextBox9)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(640, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 186)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VOYAGE DETAILS:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 155)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "ETA:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ETD:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "POD:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "POL:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Voy Number:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Charter/Line:"
        '
        'TextBox13
        '
        Me.TextBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox13.Location = New System.Drawing.Point(99, 152)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(208, 20)
        Me.TextBox13.TabIndex = 1
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox12.Location = New System.Drawing.Point(99, 126)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(208, 20)
        Me.TextBox12.TabIndex = 1
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox11.Location = New System.Drawing.Point(99, 100)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(208, 20)
        Me.TextBox11.TabIndex = 1
        '
        'TextBox10
        '
        Me.TextBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox10.Location = New System.Drawing.Point(99, 74)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(208, 20)
        Me.TextBox10.TabIndex = 1
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox9.Location = New System.Drawing.Point(99, 48)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(208, 20)
        Me.TextBox9.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(99, 23)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(208, 20)
        Me.TextBox6.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(320, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 186)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TRANSPORT UNIT DETAILS:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "IMO Number:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Shipper:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Call Sign:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Vessel Name:"
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox8.Location = New System.Drawing.Point(100, 100)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(208, 20)
        Me.TextBox8.TabIndex = 1
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox7.Location = New System.Drawing.Point(100, 74)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(208, 20)
        Me.TextBox7.TabIndex = 1
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(100, 48)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(208, 20)
        Me.TextBox5.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(100, 22)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(208, 20)
        Me.TextBox4.TabIndex = 1
        '
        'gbHeaderData
        '
        Me.gbHeaderData.Controls.Add(Me.Button2)
        Me.gbHeaderData.Controls.Add(Me.Button1)
        Me.gbHeaderData.Controls.Add(Me.TextBox14)
        Me.gbHeaderData.Controls.Add(Me.Label14)
        Me.gbHeaderData.Controls.Add(Me.MessageID)
        Me.gbHeaderData.Controls.Add(Me.Label3)
        Me.gbHeaderData.Controls.Add(Me.TextBox2)
        Me.gbHeaderData.Controls.Add(Me.Label2)
        Me.gbHeaderData.Controls.Add(Me.TextBox1)
        Me.gbHeaderData.Controls.Add(Me.Label1)
        Me.gbHeaderData.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbHeaderData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gbHeaderData.Location = New System.Drawing.Point(0, 0)
        Me.gbHeaderData.Name = "gbHeaderData"
        Me.gbHeaderData.Size = New System.Drawing.Size(320, 186)
        Me.gbHeaderData.TabIndex = 0
        Me.gbHeaderData.TabStop = False
        Me.gbHeaderData.Text = "HEADER DATA:"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(13, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Check ISO Type"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(217, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Header Source"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        Me.TextBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox14.Location = New System.Drawing.Point(104, 100)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(204, 20)
        Me.TextBox14.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Creation date:"
        '
        'MessageID
        '
        Me.MessageID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageID.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MessageID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MessageID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MessageID.Location = New System.Drawing.Point(104, 74)
        Me.MessageID.Name = "MessageID"
        Me.MessageID.ReadOnly = True
        Me.MessageID.Size = New System.Drawing.Size(204, 20)
        Me.MessageID.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Message ID:"
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(104, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(204, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Receiver:"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(104, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(204, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sender:"
        '
        'ContainerInfoPanel
        '
        Me.ContainerInfoPanel.AutoScroll = True
        Me.ContainerInfoPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ContainerInfoPanel.Controls.Add(Me.gbIMDG)
        Me.ContainerInfoPanel.Controls.Add(Me.gbEDISource)
        Me.ContainerInfoPanel.Controls.Add(Me.gbBASICDETAILS)
        Me.ContainerInfoPanel.Controls.Add(Me.gbCONTAINERIMAGE)
        Me.ContainerInfoPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContainerInfoPanel.Location = New System.Drawing.Point(0, 468)
        Me.ContainerInfoPanel.Name = "ContainerInfoPanel"
        Me.ContainerInfoPanel.Size = New System.Drawing.Size(964, 170)
        Me.ContainerInfoPanel.TabIndex = 3
        '
        'gbIMDG
        '
        Me.gbIMDG.Controls.Add(Me.LV_DG)
        Me.gbIMDG.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbIMDG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gbIMDG.Location = New System.Drawing.Point(573, 0)
        Me.gbIMDG.Name = "gbIMDG"
        Me.gbIMDG.Size = New System.Drawing.Size(294, 166)
        Me.gbIMDG.TabIndex = 20
        Me.gbIMDG.TabStop = False
        Me.gbIMDG.Text = "IMDG INFO:"
        Me.gbIMDG.Visible = False
        '
        'LV_DG
        '
        Me.LV_DG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LV_DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_DG.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cClass, Me.cUN, Me.cWeight, Me.cDesc})
        Me.LV_DG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV_DG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LV_DG.ForeColor = System.Drawing.Color.White
        Me.LV_DG.FullRowSelect = True
        Me.LV_DG.HideSelection = False
        Me.LV_DG.Location = New System.Drawing.Point(3, 16)
        Me.LV_DG.MultiSelect = False
        Me.LV_DG.Name = "LV_DG"
        Me.LV_DG.ShowGroups = False
        Me.LV_DG.ShowItemToolTips = True
        Me.LV_DG.Size = New System.Drawing.Size(288, 147)
        Me.LV_DG.TabIndex = 17
        Me.LV_DG.UseCompatibleStateImageBehavior = False
        Me.LV_DG.View = System.Windows.Forms.View.Details
        '
        'cClass
        '
        Me.cClass.Text = "Class"
        Me.cClass.Width = 45
        '
        'cUN
        '
        Me.cUN.Text = "UN"
        Me.cUN.Width = 45
        '
        'cWeight
        '
        Me.cWeight.Text = "WT (kg)"
        Me.cWeight.Width = 65
        '
        'cDesc
        '
        Me.cDesc.Text = "Description"
        Me.cDesc.Width = 110
        '
        'gbEDISource
        '
        Me.gbEDISource.Controls.Add(Me.TEDISource)
        Me.gbEDISource.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbEDISource.ForeColor = System.Drawing.Color.Aqua
        Me.gbEDISource.Location = New System.Drawing.Point(352, 0)
        Me.gbEDISource.Name = "gbEDISource"
        Me.gbEDISource.Size = New System.Drawing.Size(221, 166)
        Me.gbEDISource.TabIndex = 19
        Me.gbEDISource.TabStop = False
        Me.gbEDISource.Text = "EDI Source:"
        Me.gbEDISource.Visible = False
        '
        'TEDISource
        '
        Me.TEDISource.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TEDISource.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TEDISource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TEDISource.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TEDISource.ForeColor = System.Drawing.Color.Silver
        Me.TEDISource.Location = New System.Drawing.Point(3, 16)
        Me.TEDISource.Multiline = True
        Me.TEDISource.Name = "TEDISource"
        Me.TEDISource.ReadOnly = True
        Me.TEDISource.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TEDISource.Size = New System.Drawing.Size(215, 147)
        Me.TEDISource.TabIndex = 14
        Me.TEDISource.TabStop = False
        '
        'gbBASICDETAILS
        '
        Me.gbBASICDETAILS.Controls.Add(Me.ORRR)
        Me.gbBASICDETAILS.Controls.Add(Me.OLLL)
        Me.gbBASICDETAILS.Controls.Add(Me.OAAA)
        Me.gbBASICDETAILS.Controls.Add(Me.OFFF)
        Me.gbBASICDETAILS.Controls.Add(Me.OHHH)
        Me.gbBASICDETAILS.Controls.Add(Me.Loperator)
        Me.gbBASICDETAILS.Controls.Add(Me.Button3)
        Me.gbBASICDETAILS.Controls.Add(Me.Lpos)
        Me.gbBASICDETAILS.Controls.Add(Me.Lpol)
        Me.gbBASICDETAILS.Controls.Add(Me.Lpod)
        Me.gbBASICDETAILS.Controls.Add(Me.Tdescription)
        Me.gbBASICDETAILS.Controls.Add(Me.Lnum)
        Me.gbBASICDETAILS.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbBASICDETAILS.ForeColor = System.Drawing.Color.Yellow
        Me.gbBASICDETAILS.Location = New System.Drawing.Point(152, 0)
        Me.gbBASICDETAILS.Name = "gbBASICDETAILS"
        Me.gbBASICDETAILS.Size = New System.Drawing.Size(200, 166)
        Me.gbBASICDETAILS.TabIndex = 18
        Me.gbBASICDETAILS.TabStop = False
        '
        'ORRR
        '
        Me.ORRR.AutoSize = True
        Me.ORRR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ORRR.ForeColor = System.Drawing.Color.Gold
        Me.ORRR.Location = New System.Drawing.Point(132, 88)
        Me.ORRR.Name = "ORRR"
        Me.ORRR.Size = New System.Drawing.Size(29, 13)
        Me.ORRR.TabIndex = 20
        Me.ORRR.Text = "OR: "
        '
        'OLLL
        '
        Me.OLLL.AutoSize = True
        Me.OLLL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OLLL.ForeColor = System.Drawing.Color.Gold
        Me.OLLL.Location = New System.Drawing.Point(69, 88)
        Me.OLLL.Name = "OLLL"
        Me.OLLL.Size = New System.Drawing.Size(27, 13)
        Me.OLLL.TabIndex = 20
        Me.OLLL.Text = "OL: "
        '
        'OAAA
        '
        Me.OAAA.AutoSize = True
        Me.OAAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OAAA.ForeColor = System.Drawing.Color.Gold
        Me.OAAA.Location = New System.Drawing.Point(69, 104)
        Me.OAAA.Name = "OAAA"
        Me.OAAA.Size = New System.Drawing.Size(28, 13)
        Me.OAAA.TabIndex = 20
        Me.OAAA.Text = "OA: "
        '
        'OFFF
        '
        Me.OFFF.AutoSize = True
        Me.OFFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OFFF.ForeColor = System.Drawing.Color.Gold
        Me.OFFF.Location = New System.Drawing.Point(6, 104)
        Me.OFFF.Name = "OFFF"
        Me.OFFF.Size = New System.Drawing.Size(27, 13)
        Me.OFFF.TabIndex = 19
        Me.OFFF.Text = "OF: "
        '
        'OHHH
        '
        Me.OHHH.AutoSize = True
        Me.OHHH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OHHH.ForeColor = System.Drawing.Color.Gold
        Me.OHHH.Location = New System.Drawing.Point(6, 88)
        Me.OHHH.Name = "OHHH"
        Me.OHHH.Size = New System.Drawing.Size(29, 13)
        Me.OHHH.TabIndex = 18
        Me.OHHH.Text = "OH: "
        '
        'Loperator
        '
        Me.Loperator.AutoSize = True
        Me.Loperator.ForeColor = System.Drawing.Color.White
        Me.Loperator.Location = New System.Drawing.Point(6, 65)
        Me.Loperator.Name = "Loperator"
        Me.Loperator.Size = New System.Drawing.Size(73, 13)
        Me.Loperator.TabIndex = 17
        Me.Loperator.Text = "OPERATOR: "
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Silver
        Me.Button3.Location = New System.Drawing.Point(122, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 20)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "EDI SOURCE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Lpos
        '
        Me.Lpos.AutoSize = True
        Me.Lpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lpos.ForeColor = System.Drawing.Color.White
        Me.Lpos.Location = New System.Drawing.Point(6, 11)
        Me.Lpos.Name = "Lpos"
        Me.Lpos.Size = New System.Drawing.Size(64, 13)
        Me.Lpos.TabIndex = 11
        Me.Lpos.Text = "Position:  "
        '
        'Lpol
        '
        Me.Lpol.ForeColor = System.Drawing.Color.White
        Me.Lpol.Location = New System.Drawing.Point(6, 48)
        Me.Lpol.Name = "Lpol"
        Me.Lpol.Size = New System.Drawing.Size(90, 13)
        Me.Lpol.TabIndex = 10
        Me.Lpol.Text = "POL:  "
        '
        'Lpod
        '
        Me.Lpod.ForeColor = System.Drawing.Color.White
        Me.Lpod.Location = New System.Drawing.Point(102, 48)
        Me.Lpod.Name = "Lpod"
        Me.Lpod.Size = New System.Drawing.Size(92, 13)
        Me.Lpod.TabIndex = 9
        Me.Lpod.Text = "POD:  "
        Me.Lpod.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Tdescription
        '
        Me.Tdescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tdescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Tdescription.ForeColor = System.Drawing.Color.White
        Me.Tdescription.Location = New System.Drawing.Point(3, 128)
        Me.Tdescription.Name = "Tdescription"
        Me.Tdescription.Size = New System.Drawing.Size(194, 35)
        Me.Tdescription.TabIndex = 15
        Me.Tdescription.Text = "COMMODITY"
        '
        'Lnum
        '
        Me.Lnum.AutoSize = True
        Me.Lnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lnum.ForeColor = System.Drawing.Color.White
        Me.Lnum.Location = New System.Drawing.Point(6, 29)
        Me.Lnum.Name = "Lnum"
        Me.Lnum.Size = New System.Drawing.Size(32, 13)
        Me.Lnum.TabIndex = 6
        Me.Lnum.Text = "ID:  "
        '
        'gbCONTAINERIMAGE
        '
        Me.gbCONTAINERIMAGE.Controls.Add(Me.btnShowContainerInfo)
        Me.gbCONTAINERIMAGE.Controls.Add(Me.pbCONTAINER)
        Me.gbCONTAINERIMAGE.Controls.Add(Me.Ltype)
        Me.gbCONTAINERIMAGE.Controls.Add(Me.Ltemp)
        Me.gbCONTAINERIMAGE.Controls.Add(Me.Lweight)
        Me.gbCONTAINERIMAGE.Controls.Add(Me.Lvgm)
        Me.gbCONTAINERIMAGE.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbCONTAINERIMAGE.ForeColor = System.Drawing.Color.White
        Me.gbCONTAINERIMAGE.Location = New System.Drawing.Point(0, 0)
        Me.gbCONTAINERIMAGE.Name = "gbCONTAINERIMAGE"
        Me.gbCONTAINERIMAGE.Size = New System.Drawing.Size(152, 166)
        Me.gbCONTAINERIMAGE.TabIndex = 21
        Me.gbCONTAINERIMAGE.TabStop = False
        Me.gbCONTAINERIMAGE.Text = "CONTAINER DATA:"
        '
        'btnShowContainerInfo
        '
        Me.btnShowContainerInfo.BackColor = System.Drawing.Color.Transparent
        Me.btnShowContainerInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowContainerInfo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShowContainerInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnShowContainerInfo.ForeColor = System.Drawing.Color.Silver
        Me.btnShowContainerInfo.Location = New System.Drawing.Point(87, 145)
        Me.btnShowContainerInfo.Name = "btnShowContainerInfo"
        Me.btnShowContainerInfo.Size = New System.Drawing.Size(60, 16)
        Me.btnShowContainerInfo.TabIndex = 1
        Me.btnShowContainerInfo.Text = "ISO DATA"
        Me.btnShowContainerInfo.UseVisualStyleBackColor = False
        '
        'pbCONTAINER
        '
        Me.pbCONTAINER.BackColor = System.Drawing.SystemColors.Control
        Me.pbCONTAINER.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbCONTAINER.Image = CType(resources.GetObject("pbCONTAINER.Image"), System.Drawing.Image)
        Me.pbCONTAINER.Location = New System.Drawing.Point(3, 16)
        Me.pbCONTAINER.Name = "pbCONTAINER"
        Me.pbCONTAINER.Size = New System.Drawing.Size(146, 78)
        Me.pbCONTAINER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbCONTAINER.TabIndex = 0
        Me.pbCONTAINER.TabStop = False
        '
        'Ltype
        '
        Me.Ltype.AutoSize = True
        Me.Ltype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Ltype.ForeColor = System.Drawing.Color.White
        Me.Ltype.Location = New System.Drawing.Point(9, 97)
        Me.Ltype.Name = "Ltype"
        Me.Ltype.Size = New System.Drawing.Size(61, 13)
        Me.Ltype.TabIndex = 5
        Me.Ltype.Text = "Type ISO:  "
        '
        'Ltemp
        '
        Me.Ltemp.AutoSize = True
        Me.Ltemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Ltemp.ForeColor = System.Drawing.Color.Cyan
        Me.Ltemp.Location = New System.Drawing.Point(9, 148)
        Me.Ltemp.Name = "Ltemp"
        Me.Ltemp.Size = New System.Drawing.Size(35, 13)
        Me.Ltemp.TabIndex = 8
        Me.Ltemp.Text = "SP:  "
        '
        'Lweight
        '
        Me.Lweight.AutoSize = True
        Me.Lweight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lweight.ForeColor = System.Drawing.Color.White
        Me.Lweight.Location = New System.Drawing.Point(9, 114)
        Me.Lweight.Name = "Lweight"
        Me.Lweight.Size = New System.Drawing.Size(50, 13)
        Me.Lweight.TabIndex = 4
        Me.Lweight.Text = "Weight:  "
        '
        'Lvgm
        '
        Me.Lvgm.AutoSize = True
        Me.Lvgm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lvgm.ForeColor = System.Drawing.Color.White
        Me.Lvgm.Location = New System.Drawing.Point(9, 131)
        Me.Lvgm.Name = "Lvgm"
        Me.Lvgm.Size = New System.Drawing.Size(40, 13)
        Me.Lvgm.TabIndex = 7
        Me.Lvgm.Text = "VGM:  "
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(46, 254)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(187, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Get Columns Width to clipboard"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(964, 661)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.ContainerInfoPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(980, 700)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Application.ProductName + ProductVersion"
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.HeaderPanel.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbHeaderData.ResumeLayout(False)
        Me.gbHeaderData.PerformLayout()
        Me.ContainerInfoPanel.ResumeLayout(False)
        Me.gbIMDG.ResumeLayout(False)
        Me.gbEDISource.ResumeLayout(False)
        Me.gbEDISource.PerformLayout()
        Me.gbBASICDETAILS.ResumeLayout(False)
        Me.gbBASICDETAILS.PerformLayout()
        Me.gbCONTAINERIMAGE.ResumeLayout(False)
        Me.gbCONTAINERIMAGE.PerformLayout()
        CType(Me.pbCONTAINER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sCOUNT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AuthorLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents fVerStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sTTLWeight As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSeparateLines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenAsText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuListReefer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuListDG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents gbHeaderData As System.Windows.Forms.GroupBox
    Friend WithEvents MessageID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents mnuINFO As ToolStripMenuItem
    Friend WithEvents mnuListOOG As ToolStripMenuItem
    Friend WithEvents mnuStatistics As ToolStripMenuItem
    Friend WithEvents mnuAbout As ToolStripMenuItem
    Friend WithEvents Button1 As Button
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents mnuExportDataBy As ToolStripMenuItem
    Friend WithEvents ContainerInfoPanel As Panel
    Friend WithEvents Lweight As Label
    Friend WithEvents Ltype As Label
    Friend WithEvents Lnum As Label
    Friend WithEvents Lvgm As Label
    Friend WithEvents Ltemp As Label
    Friend WithEvents Lpod As Label
    Friend WithEvents Lpol As Label
    Friend WithEvents Lpos As Label
    Friend WithEvents TEDISource As System.Windows.Forms.TextBox
    Friend WithEvents Tdescription As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LV_DG As System.Windows.Forms.ListView
    Friend WithEvents cClass As System.Windows.Forms.ColumnHeader
    Friend WithEvents cUN As System.Windows.Forms.ColumnHeader
    Friend WithEvents cWeight As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbBASICDETAILS As System.Windows.Forms.GroupBox
    Friend WithEvents gbIMDG As System.Windows.Forms.GroupBox
    Friend WithEvents gbEDISource As System.Windows.Forms.GroupBox
    Friend WithEvents gbCONTAINERIMAGE As System.Windows.Forms.GroupBox
    Friend WithEvents pbCONTAINER As System.Windows.Forms.PictureBox
    Friend WithEvents btnShowContainerInfo As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button3 As Button
    Friend WithEvents lblShowHideInfo As ToolStripStatusLabel
    Friend WithEvents mnuSearch2 As ToolStripMenuItem
    Friend WithEvents byPosition As ToolStripMenuItem
    Friend WithEvents byNumber As ToolStripMenuItem
    Friend WithEvents ChangePOLPODToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Loperator As Label
    Friend WithEvents OHHH As Label
    Friend WithEvents ORRR As Label
    Friend WithEvents OLLL As Label
    Friend WithEvents OAAA As Label
    Friend WithEvents OFFF As Label
    Friend WithEvents Button4 As Button
End Class
