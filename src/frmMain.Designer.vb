Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.menuMain = New System.Windows.Forms.MainMenu
        Me.menuItemFile = New System.Windows.Forms.MenuItem
        Me.menuItemExit = New System.Windows.Forms.MenuItem
        Me.menuItemOptions = New System.Windows.Forms.MenuItem
        Me.menuItemOrient = New System.Windows.Forms.MenuItem
        Me.menuItemXX = New System.Windows.Forms.MenuItem
        Me.menuItemYY = New System.Windows.Forms.MenuItem
        Me.menuItemUnits = New System.Windows.Forms.MenuItem
        Me.menuItemMetric = New System.Windows.Forms.MenuItem
        Me.menuItemInch = New System.Windows.Forms.MenuItem
        Me.menuItemShapeFilter = New System.Windows.Forms.MenuItem
        Me.menuItemShapeAll = New System.Windows.Forms.MenuItem
        Me.menuItemShapeC = New System.Windows.Forms.MenuItem
        Me.menuItemShapeHP = New System.Windows.Forms.MenuItem
        Me.menuItemShapeHSS = New System.Windows.Forms.MenuItem
        Me.menuItemShapeL = New System.Windows.Forms.MenuItem
        Me.menuItemShapeM = New System.Windows.Forms.MenuItem
        Me.menuItemShapeMC = New System.Windows.Forms.MenuItem
        Me.menuItemShapeMT = New System.Windows.Forms.MenuItem
        Me.menuItemShapePIPE = New System.Windows.Forms.MenuItem
        Me.menuItemShapeS = New System.Windows.Forms.MenuItem
        Me.menuItemShapeST = New System.Windows.Forms.MenuItem
        Me.menuItemShapeW = New System.Windows.Forms.MenuItem
        Me.menuItemShapeWT = New System.Windows.Forms.MenuItem
        Me.menuItemShape2L = New System.Windows.Forms.MenuItem
        Me.menuItemYoung = New System.Windows.Forms.MenuItem
        Me.matAluminum = New System.Windows.Forms.MenuItem
        Me.matAluminumWrought = New System.Windows.Forms.MenuItem
        Me.matBerylliumCopper = New System.Windows.Forms.MenuItem
        Me.matBrass = New System.Windows.Forms.MenuItem
        Me.matBronze = New System.Windows.Forms.MenuItem
        Me.matCopper = New System.Windows.Forms.MenuItem
        Me.matGlass = New System.Windows.Forms.MenuItem
        Me.matIron = New System.Windows.Forms.MenuItem
        Me.matMagnesium = New System.Windows.Forms.MenuItem
        Me.matNickel = New System.Windows.Forms.MenuItem
        Me.matSteel = New System.Windows.Forms.MenuItem
        Me.matTitanium = New System.Windows.Forms.MenuItem
        Me.matTungsten = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.matDouglasFir = New System.Windows.Forms.MenuItem
        Me.matHemlock = New System.Windows.Forms.MenuItem
        Me.matPineNorway = New System.Windows.Forms.MenuItem
        Me.matPineSouthern = New System.Windows.Forms.MenuItem
        Me.matRedwood = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.matUserDefined = New System.Windows.Forms.MenuItem
        Me.menuItemHelp = New System.Windows.Forms.MenuItem
        Me.menuItemHelpContents = New System.Windows.Forms.MenuItem
        Me.menuItemAbout = New System.Windows.Forms.MenuItem
        Me.menuItemRegistration = New System.Windows.Forms.MenuItem
        Me.laTitleMaterial = New System.Windows.Forms.Label
        Me.laTitleMOE = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.laMaterial = New System.Windows.Forms.Label
        Me.laYoung = New System.Windows.Forms.Label
        Me.laImages = New System.Windows.Forms.Label
        Me.ilConfigs = New System.Windows.Forms.ImageList(Me.components)
        Me.lbConfigs = New System.Windows.Forms.ListBox
        Me.tbA = New System.Windows.Forms.TextBox
        Me.tbB = New System.Windows.Forms.TextBox
        Me.tbC = New System.Windows.Forms.TextBox
        Me.tbD = New System.Windows.Forms.TextBox
        Me.tbL = New System.Windows.Forms.TextBox
        Me.tbP = New System.Windows.Forms.TextBox
        Me.laUOM = New System.Windows.Forms.Label
        Me.laAxis = New System.Windows.Forms.Label
        Me.laShapeFilter = New System.Windows.Forms.Label
        Me.tbX = New System.Windows.Forms.TextBox
        Me.tbW = New System.Windows.Forms.TextBox
        Me.tbV = New System.Windows.Forms.TextBox
        Me.tbU = New System.Windows.Forms.TextBox
        Me.tcDetermineShape = New System.Windows.Forms.TabControl
        Me.tpFindAShape = New System.Windows.Forms.TabPage
        Me.tbZMin = New System.Windows.Forms.TextBox
        Me.tbIMin = New System.Windows.Forms.TextBox
        Me.laUOMZMin = New System.Windows.Forms.Label
        Me.laUOMIMin = New System.Windows.Forms.Label
        Me.laTitleMinZ = New System.Windows.Forms.Label
        Me.laTitleMinI = New System.Windows.Forms.Label
        Me.laAllowDeflection = New System.Windows.Forms.Label
        Me.laAllowStress = New System.Windows.Forms.Label
        Me.tbAllowDeflection = New System.Windows.Forms.TextBox
        Me.tbAllowStress = New System.Windows.Forms.TextBox
        Me.cbAllowDeflection = New System.Windows.Forms.CheckBox
        Me.cbAllowStress = New System.Windows.Forms.CheckBox
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.dvFind = New System.Data.DataView
        Me.dtFindMetricXX = New System.Data.DataTable
        Me.dcTypeFindMetricX = New System.Data.DataColumn
        Me.dcDescFindMetricX = New System.Data.DataColumn
        Me.dcWLFindMetricX = New System.Data.DataColumn
        Me.dcDepthFindMetricX = New System.Data.DataColumn
        Me.dcIFindMetricX = New System.Data.DataColumn
        Me.dcZFindMetricX = New System.Data.DataColumn
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.tpChooseAShape = New System.Windows.Forms.TabPage
        Me.DataGrid2 = New System.Windows.Forms.DataGrid
        Me.dvChoose = New System.Data.DataView
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn8 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn9 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.tpUserDefinedShape = New System.Windows.Forms.TabPage
        Me.laImagesCustom = New System.Windows.Forms.Label
        Me.ilCustomShapes = New System.Windows.Forms.ImageList(Me.components)
        Me.laUOMDim4 = New System.Windows.Forms.Label
        Me.laUOMDim3 = New System.Windows.Forms.Label
        Me.laUOMDim2 = New System.Windows.Forms.Label
        Me.laUOMDim1 = New System.Windows.Forms.Label
        Me.laDim4 = New System.Windows.Forms.Label
        Me.laDim3 = New System.Windows.Forms.Label
        Me.laDim2 = New System.Windows.Forms.Label
        Me.laDim1 = New System.Windows.Forms.Label
        Me.tbDim4 = New System.Windows.Forms.TextBox
        Me.tbDim3 = New System.Windows.Forms.TextBox
        Me.tbDim2 = New System.Windows.Forms.TextBox
        Me.tbDim1 = New System.Windows.Forms.TextBox
        Me.lbCustomShapes = New System.Windows.Forms.ListBox
        Me.tpIZ = New System.Windows.Forms.TabPage
        Me.laExactZ = New System.Windows.Forms.Label
        Me.laExactI = New System.Windows.Forms.Label
        Me.laTitleExactZ = New System.Windows.Forms.Label
        Me.laTitleExactI = New System.Windows.Forms.Label
        Me.tbExactZ = New System.Windows.Forms.TextBox
        Me.tbExactI = New System.Windows.Forms.TextBox
        Me.tbZActual = New System.Windows.Forms.TextBox
        Me.tbIActual = New System.Windows.Forms.TextBox
        Me.tbYV = New System.Windows.Forms.TextBox
        Me.tbYU = New System.Windows.Forms.TextBox
        Me.tbYX = New System.Windows.Forms.TextBox
        Me.tbYMax = New System.Windows.Forms.TextBox
        Me.tbYW = New System.Windows.Forms.TextBox
        Me.tbSMax = New System.Windows.Forms.TextBox
        Me.tbSW = New System.Windows.Forms.TextBox
        Me.tbSV = New System.Windows.Forms.TextBox
        Me.tbSU = New System.Windows.Forms.TextBox
        Me.tbSX = New System.Windows.Forms.TextBox
        Me.laUOMYoung = New System.Windows.Forms.Label
        Me.laTitleSupport = New System.Windows.Forms.Label
        Me.laTitleLoading = New System.Windows.Forms.Label
        Me.laTitleL = New System.Windows.Forms.Label
        Me.laTitlea = New System.Windows.Forms.Label
        Me.laTitleC = New System.Windows.Forms.Label
        Me.laTitleb = New System.Windows.Forms.Label
        Me.laTitled = New System.Windows.Forms.Label
        Me.laTitlex = New System.Windows.Forms.Label
        Me.laTitlew = New System.Windows.Forms.Label
        Me.laTitlev = New System.Windows.Forms.Label
        Me.laTitleu = New System.Windows.Forms.Label
        Me.laTitleP = New System.Windows.Forms.Label
        Me.laUnitsP = New System.Windows.Forms.Label
        Me.laUnitsL = New System.Windows.Forms.Label
        Me.laUnitsB = New System.Windows.Forms.Label
        Me.laUnitsA = New System.Windows.Forms.Label
        Me.laUnitsC = New System.Windows.Forms.Label
        Me.laUnitsD = New System.Windows.Forms.Label
        Me.laUnitsX = New System.Windows.Forms.Label
        Me.laUnitsW = New System.Windows.Forms.Label
        Me.laUnitsV = New System.Windows.Forms.Label
        Me.laUnitsU = New System.Windows.Forms.Label
        Me.gbResults = New System.Windows.Forms.GroupBox
        Me.laTitleActualZ = New System.Windows.Forms.Label
        Me.laTitleActualI = New System.Windows.Forms.Label
        Me.laUOMZActual = New System.Windows.Forms.Label
        Me.laUOMIActual = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.laUOMDeflection = New System.Windows.Forms.Label
        Me.laTitleDeflections = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.laTitleAtv = New System.Windows.Forms.Label
        Me.laTitleAtw = New System.Windows.Forms.Label
        Me.laTitleAtu = New System.Windows.Forms.Label
        Me.laTitleAtx = New System.Windows.Forms.Label
        Me.laTitleAt = New System.Windows.Forms.Label
        Me.laTitleMax = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.laUOMStress = New System.Windows.Forms.Label
        Me.laTitleStresses = New System.Windows.Forms.Label
        Me.laTitleUnits = New System.Windows.Forms.Label
        Me.laTitleRotation = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.laTitleShapeFilter = New System.Windows.Forms.Label
        Me.dsChooseAShape = New System.Data.DataSet
        Me.dtChooseMetricXX = New System.Data.DataTable
        Me.dcTypeMX = New System.Data.DataColumn
        Me.dcDescMX = New System.Data.DataColumn
        Me.dcWLMX = New System.Data.DataColumn
        Me.dcDepthMX = New System.Data.DataColumn
        Me.dcIMX = New System.Data.DataColumn
        Me.dcZMX = New System.Data.DataColumn
        Me.dtChooseMetricYY = New System.Data.DataTable
        Me.dcTypeMY = New System.Data.DataColumn
        Me.dcDescMY = New System.Data.DataColumn
        Me.dcWLMY = New System.Data.DataColumn
        Me.dcDepthMY = New System.Data.DataColumn
        Me.dcIMY = New System.Data.DataColumn
        Me.dcZMY = New System.Data.DataColumn
        Me.dtChooseInchXX = New System.Data.DataTable
        Me.dcTypeInchX = New System.Data.DataColumn
        Me.dcDescInchX = New System.Data.DataColumn
        Me.dcWLInchX = New System.Data.DataColumn
        Me.dcDepthInchX = New System.Data.DataColumn
        Me.dcIInchX = New System.Data.DataColumn
        Me.dcZInchX = New System.Data.DataColumn
        Me.dtChooseInchYY = New System.Data.DataTable
        Me.dcTypeInchY = New System.Data.DataColumn
        Me.dcDescInchY = New System.Data.DataColumn
        Me.dcWLInchY = New System.Data.DataColumn
        Me.dcDepthInchY = New System.Data.DataColumn
        Me.dcIInchY = New System.Data.DataColumn
        Me.dcZInchY = New System.Data.DataColumn
        Me.dsFindAShape = New System.Data.DataSet
        Me.dtFindMetricYY = New System.Data.DataTable
        Me.dcTypeFindMetricY = New System.Data.DataColumn
        Me.dcDescFindMetricY = New System.Data.DataColumn
        Me.dcWLFindMetricY = New System.Data.DataColumn
        Me.dcDepthFindMetricY = New System.Data.DataColumn
        Me.dcIFindMetricY = New System.Data.DataColumn
        Me.dcZFindMetricY = New System.Data.DataColumn
        Me.dtFindInchXX = New System.Data.DataTable
        Me.dcTypeFindInchX = New System.Data.DataColumn
        Me.dcDescFindInchX = New System.Data.DataColumn
        Me.dcWLFindInchX = New System.Data.DataColumn
        Me.dcDepthFindInchX = New System.Data.DataColumn
        Me.dcIFindInchX = New System.Data.DataColumn
        Me.dcZFindInchX = New System.Data.DataColumn
        Me.dtFindInchYY = New System.Data.DataTable
        Me.dcTypeFindInchY = New System.Data.DataColumn
        Me.dcDescFindInchY = New System.Data.DataColumn
        Me.dcWLFindInchY = New System.Data.DataColumn
        Me.dcDepthFindInchY = New System.Data.DataColumn
        Me.dcIFindInchY = New System.Data.DataColumn
        Me.dcZFindInchY = New System.Data.DataColumn
        Me.pbAISC = New System.Windows.Forms.PictureBox
        Me.laAISC = New System.Windows.Forms.Label
        Me.laAISCTM = New System.Windows.Forms.Label
        Me.laAISCDatabase = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.laEvaluationCopy = New System.Windows.Forms.Label
        Me.tcDetermineShape.SuspendLayout()
        Me.tpFindAShape.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvFind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFindMetricXX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpChooseAShape.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvChoose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpUserDefinedShape.SuspendLayout()
        Me.tpIZ.SuspendLayout()
        Me.gbResults.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dsChooseAShape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtChooseMetricXX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtChooseMetricYY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtChooseInchXX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtChooseInchYY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsFindAShape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFindMetricYY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFindInchXX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFindInchYY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuMain
        '
        Me.menuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemFile, Me.menuItemOptions, Me.menuItemHelp})
        '
        'menuItemFile
        '
        Me.menuItemFile.Index = 0
        Me.menuItemFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemExit})
        Me.menuItemFile.Text = "&Quit"
        '
        'menuItemExit
        '
        Me.menuItemExit.Index = 0
        Me.menuItemExit.Text = "E&xit"
        '
        'menuItemOptions
        '
        Me.menuItemOptions.Index = 1
        Me.menuItemOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemOrient, Me.menuItemUnits, Me.menuItemShapeFilter, Me.menuItemYoung})
        Me.menuItemOptions.Text = "&Options"
        '
        'menuItemOrient
        '
        Me.menuItemOrient.Index = 0
        Me.menuItemOrient.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemXX, Me.menuItemYY})
        Me.menuItemOrient.Text = "&Orientation"
        '
        'menuItemXX
        '
        Me.menuItemXX.Checked = True
        Me.menuItemXX.Index = 0
        Me.menuItemXX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.menuItemXX.Text = "&X-X axis"
        '
        'menuItemYY
        '
        Me.menuItemYY.Index = 1
        Me.menuItemYY.Shortcut = System.Windows.Forms.Shortcut.CtrlY
        Me.menuItemYY.Text = "&Y-Y axis"
        '
        'menuItemUnits
        '
        Me.menuItemUnits.Index = 1
        Me.menuItemUnits.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemMetric, Me.menuItemInch})
        Me.menuItemUnits.Text = "&Units"
        '
        'menuItemMetric
        '
        Me.menuItemMetric.Index = 0
        Me.menuItemMetric.RadioCheck = True
        Me.menuItemMetric.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.menuItemMetric.Text = "&metric (mm, N, N/mm^2)"
        '
        'menuItemInch
        '
        Me.menuItemInch.Checked = True
        Me.menuItemInch.Index = 1
        Me.menuItemInch.RadioCheck = True
        Me.menuItemInch.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.menuItemInch.Text = "&inch  (inches, pounds, PSI)"
        '
        'menuItemShapeFilter
        '
        Me.menuItemShapeFilter.Index = 2
        Me.menuItemShapeFilter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemShapeAll, Me.menuItemShapeC, Me.menuItemShapeHP, Me.menuItemShapeHSS, Me.menuItemShapeL, Me.menuItemShapeM, Me.menuItemShapeMC, Me.menuItemShapeMT, Me.menuItemShapePIPE, Me.menuItemShapeS, Me.menuItemShapeST, Me.menuItemShapeW, Me.menuItemShapeWT, Me.menuItemShape2L})
        Me.menuItemShapeFilter.Text = "&Shape Filter"
        '
        'menuItemShapeAll
        '
        Me.menuItemShapeAll.Index = 0
        Me.menuItemShapeAll.Text = "&All"
        '
        'menuItemShapeC
        '
        Me.menuItemShapeC.Index = 1
        Me.menuItemShapeC.Text = "&C"
        '
        'menuItemShapeHP
        '
        Me.menuItemShapeHP.Index = 2
        Me.menuItemShapeHP.Text = "&HP"
        '
        'menuItemShapeHSS
        '
        Me.menuItemShapeHSS.Index = 3
        Me.menuItemShapeHSS.Text = "&HSS"
        '
        'menuItemShapeL
        '
        Me.menuItemShapeL.Index = 4
        Me.menuItemShapeL.Text = "&L"
        '
        'menuItemShapeM
        '
        Me.menuItemShapeM.Index = 5
        Me.menuItemShapeM.Text = "&M"
        '
        'menuItemShapeMC
        '
        Me.menuItemShapeMC.Index = 6
        Me.menuItemShapeMC.Text = "&MC"
        '
        'menuItemShapeMT
        '
        Me.menuItemShapeMT.Index = 7
        Me.menuItemShapeMT.Text = "&MT"
        '
        'menuItemShapePIPE
        '
        Me.menuItemShapePIPE.Index = 8
        Me.menuItemShapePIPE.Text = "&PIPE"
        '
        'menuItemShapeS
        '
        Me.menuItemShapeS.Index = 9
        Me.menuItemShapeS.Text = "&S"
        '
        'menuItemShapeST
        '
        Me.menuItemShapeST.Index = 10
        Me.menuItemShapeST.Text = "&ST"
        '
        'menuItemShapeW
        '
        Me.menuItemShapeW.Index = 11
        Me.menuItemShapeW.Text = "&W"
        '
        'menuItemShapeWT
        '
        Me.menuItemShapeWT.Index = 12
        Me.menuItemShapeWT.Text = "&WT"
        '
        'menuItemShape2L
        '
        Me.menuItemShape2L.Index = 13
        Me.menuItemShape2L.Text = "&2L"
        '
        'menuItemYoung
        '
        Me.menuItemYoung.Index = 3
        Me.menuItemYoung.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.matAluminum, Me.matAluminumWrought, Me.matBerylliumCopper, Me.matBrass, Me.matBronze, Me.matCopper, Me.matGlass, Me.matIron, Me.matMagnesium, Me.matNickel, Me.matSteel, Me.matTitanium, Me.matTungsten, Me.MenuItem1, Me.matDouglasFir, Me.matHemlock, Me.matPineNorway, Me.matPineSouthern, Me.matRedwood, Me.MenuItem15, Me.matUserDefined})
        Me.menuItemYoung.Text = "&Modulus of Elasticity"
        '
        'matAluminum
        '
        Me.matAluminum.Index = 0
        Me.matAluminum.Text = "&Aluminum, Cast"
        '
        'matAluminumWrought
        '
        Me.matAluminumWrought.Index = 1
        Me.matAluminumWrought.Text = "Aluminum, &Wrought"
        '
        'matBerylliumCopper
        '
        Me.matBerylliumCopper.Index = 2
        Me.matBerylliumCopper.Text = "B&eryllium Copper"
        '
        'matBrass
        '
        Me.matBrass.Index = 3
        Me.matBrass.Text = "&Brass"
        '
        'matBronze
        '
        Me.matBronze.Index = 4
        Me.matBronze.Text = "Bron&ze"
        '
        'matCopper
        '
        Me.matCopper.Index = 5
        Me.matCopper.Text = "&Copper"
        '
        'matGlass
        '
        Me.matGlass.Index = 6
        Me.matGlass.Text = "&Glass"
        '
        'matIron
        '
        Me.matIron.Index = 7
        Me.matIron.Text = "&Iron"
        '
        'matMagnesium
        '
        Me.matMagnesium.Index = 8
        Me.matMagnesium.Text = "&Magnesium"
        '
        'matNickel
        '
        Me.matNickel.Index = 9
        Me.matNickel.Text = "&Nickel"
        '
        'matSteel
        '
        Me.matSteel.Index = 10
        Me.matSteel.Text = "&Steel"
        '
        'matTitanium
        '
        Me.matTitanium.Index = 11
        Me.matTitanium.Text = "&Titanium"
        '
        'matTungsten
        '
        Me.matTungsten.Index = 12
        Me.matTungsten.Text = "&Tungsten"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 13
        Me.MenuItem1.Text = "-"
        '
        'matDouglasFir
        '
        Me.matDouglasFir.Index = 14
        Me.matDouglasFir.Text = "&Douglas Fir"
        '
        'matHemlock
        '
        Me.matHemlock.Index = 15
        Me.matHemlock.Text = "&Hemlock"
        '
        'matPineNorway
        '
        Me.matPineNorway.Index = 16
        Me.matPineNorway.Text = "&Pine, Norway"
        '
        'matPineSouthern
        '
        Me.matPineSouthern.Index = 17
        Me.matPineSouthern.Text = "&Pine, Southern"
        '
        'matRedwood
        '
        Me.matRedwood.Index = 18
        Me.matRedwood.Text = "&Redwood"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 19
        Me.MenuItem15.Text = "-"
        '
        'matUserDefined
        '
        Me.matUserDefined.Index = 20
        Me.matUserDefined.Text = "&User-defined"
        '
        'menuItemHelp
        '
        Me.menuItemHelp.Index = 2
        Me.menuItemHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemHelpContents, Me.menuItemAbout, Me.menuItemRegistration})
        Me.menuItemHelp.Text = "&Help"
        '
        'menuItemHelpContents
        '
        Me.menuItemHelpContents.Index = 0
        Me.menuItemHelpContents.Text = "&Contents"
        '
        'menuItemAbout
        '
        Me.menuItemAbout.Index = 1
        Me.menuItemAbout.Text = "&About"
        '
        'menuItemRegistration
        '
        Me.menuItemRegistration.Index = 2
        Me.menuItemRegistration.Text = "&Registration"
        '
        'laTitleMaterial
        '
        Me.laTitleMaterial.AccessibleDescription = "Material Title"
        Me.laTitleMaterial.AccessibleName = "MaterialTitle"
        Me.laTitleMaterial.Location = New System.Drawing.Point(448, 16)
        Me.laTitleMaterial.Name = "laTitleMaterial"
        Me.laTitleMaterial.Size = New System.Drawing.Size(64, 16)
        Me.laTitleMaterial.TabIndex = 0
        Me.laTitleMaterial.Text = "Material"
        Me.laTitleMaterial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'laTitleMOE
        '
        Me.laTitleMOE.AccessibleDescription = "Modulus Title"
        Me.laTitleMOE.AccessibleName = "ModulusTitle"
        Me.laTitleMOE.Location = New System.Drawing.Point(656, 16)
        Me.laTitleMOE.Name = "laTitleMOE"
        Me.laTitleMOE.Size = New System.Drawing.Size(128, 16)
        Me.laTitleMOE.TabIndex = 1
        Me.laTitleMOE.Text = "Modulus of Elasticity"
        Me.laTitleMOE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'laMaterial
        '
        Me.laMaterial.AccessibleDescription = "Material"
        Me.laMaterial.AccessibleName = "Material"
        Me.laMaterial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laMaterial.Location = New System.Drawing.Point(520, 16)
        Me.laMaterial.Name = "laMaterial"
        Me.laMaterial.Size = New System.Drawing.Size(128, 16)
        Me.laMaterial.TabIndex = 2
        Me.laMaterial.Text = "Steel"
        Me.laMaterial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.laMaterial, "The material specified defines the Modulus of Elasticity (choose ""User Defined"" t" & _
                "o enter a non-standard MOE).")
        '
        'laYoung
        '
        Me.laYoung.AccessibleDescription = "Modulus of Elasticity"
        Me.laYoung.AccessibleName = "MOE"
        Me.laYoung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laYoung.Location = New System.Drawing.Point(784, 16)
        Me.laYoung.Name = "laYoung"
        Me.laYoung.Size = New System.Drawing.Size(88, 16)
        Me.laYoung.TabIndex = 3
        Me.laYoung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.laYoung, "Choose a different Material (or ""user-specified"") to change the Modulus of Elast" & _
                "icity.")
        '
        'laImages
        '
        Me.laImages.AccessibleDescription = "Beam Configuration Sketches"
        Me.laImages.AccessibleName = "BeamConfigurationSketches"
        Me.laImages.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.laImages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.laImages.ImageList = Me.ilConfigs
        Me.laImages.Location = New System.Drawing.Point(488, 48)
        Me.laImages.Name = "laImages"
        Me.laImages.Size = New System.Drawing.Size(320, 192)
        Me.laImages.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.laImages, "These sketches show the support / loading configuration chosen.")
        '
        'ilConfigs
        '
        Me.ilConfigs.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilConfigs.ImageSize = New System.Drawing.Size(256, 128)
        Me.ilConfigs.ImageStream = CType(resources.GetObject("ilConfigs.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilConfigs.TransparentColor = System.Drawing.Color.Transparent
        '
        'lbConfigs
        '
        Me.lbConfigs.AccessibleDescription = "Beam Configurations"
        Me.lbConfigs.AccessibleName = "BeamConfigurations"
        Me.lbConfigs.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.lbConfigs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbConfigs.Font = New System.Drawing.Font("Monospac821 BT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.lbConfigs, "")
        Me.HelpProvider1.SetHelpNavigator(Me.lbConfigs, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.lbConfigs.ItemHeight = 16
        Me.lbConfigs.Location = New System.Drawing.Point(16, 72)
        Me.lbConfigs.Name = "lbConfigs"
        Me.HelpProvider1.SetShowHelp(Me.lbConfigs, False)
        Me.lbConfigs.Size = New System.Drawing.Size(464, 160)
        Me.lbConfigs.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lbConfigs, "Select one of the support / loading combinations")
        '
        'tbA
        '
        Me.tbA.AccessibleDescription = "Beam a dimension"
        Me.tbA.AccessibleName = "a"
        Me.tbA.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.tbA.ForeColor = System.Drawing.Color.Blue
        Me.tbA.Location = New System.Drawing.Point(832, 136)
        Me.tbA.Name = "tbA"
        Me.tbA.Size = New System.Drawing.Size(80, 22)
        Me.tbA.TabIndex = 4
        Me.tbA.Text = ""
        Me.tbA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbA, """a"" dimension, as shown in sketches at left.")
        '
        'tbB
        '
        Me.tbB.AccessibleDescription = "Beam b dimension"
        Me.tbB.AccessibleName = "b"
        Me.tbB.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.tbB.ForeColor = System.Drawing.Color.Blue
        Me.tbB.Location = New System.Drawing.Point(832, 160)
        Me.tbB.Name = "tbB"
        Me.tbB.Size = New System.Drawing.Size(80, 22)
        Me.tbB.TabIndex = 5
        Me.tbB.Text = ""
        Me.tbB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbB, """b"" dimension, as shown in sketches at left.  This will be darkened when it is " & _
                "calculated by ""L-a"".")
        '
        'tbC
        '
        Me.tbC.AccessibleDescription = "Beam c dimension"
        Me.tbC.AccessibleName = "c"
        Me.tbC.ForeColor = System.Drawing.Color.Blue
        Me.tbC.Location = New System.Drawing.Point(832, 184)
        Me.tbC.Name = "tbC"
        Me.tbC.Size = New System.Drawing.Size(80, 22)
        Me.tbC.TabIndex = 6
        Me.tbC.Text = ""
        Me.tbC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbC, """c"" dimension, as shown in sketches at left.")
        '
        'tbD
        '
        Me.tbD.AccessibleDescription = "Beam d dimension"
        Me.tbD.AccessibleName = "d"
        Me.tbD.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.tbD.ForeColor = System.Drawing.Color.Blue
        Me.tbD.Location = New System.Drawing.Point(832, 208)
        Me.tbD.Name = "tbD"
        Me.tbD.Size = New System.Drawing.Size(80, 22)
        Me.tbD.TabIndex = 7
        Me.tbD.Text = ""
        Me.tbD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbD, """d"" dimension, as shown in sketches at left.")
        '
        'tbL
        '
        Me.tbL.AccessibleDescription = "Beam Length"
        Me.tbL.AccessibleName = "L"
        Me.tbL.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.tbL.ForeColor = System.Drawing.Color.Blue
        Me.HelpProvider1.SetHelpKeyword(Me.tbL, "Dimensions")
        Me.HelpProvider1.SetHelpNavigator(Me.tbL, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.tbL.Location = New System.Drawing.Point(832, 96)
        Me.tbL.Name = "tbL"
        Me.HelpProvider1.SetShowHelp(Me.tbL, True)
        Me.tbL.Size = New System.Drawing.Size(80, 22)
        Me.tbL.TabIndex = 3
        Me.tbL.Text = ""
        Me.tbL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbL, "Primary ""length"" of beam.")
        '
        'tbP
        '
        Me.tbP.AccessibleDescription = "Load P"
        Me.tbP.AccessibleName = "P"
        Me.tbP.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.tbP.Location = New System.Drawing.Point(832, 56)
        Me.tbP.Name = "tbP"
        Me.tbP.Size = New System.Drawing.Size(80, 22)
        Me.tbP.TabIndex = 2
        Me.tbP.Text = ""
        Me.tbP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbP, "P = load (total, or concentrated, depending on the Support & Loading chosen.")
        '
        'laUOM
        '
        Me.laUOM.AccessibleDescription = "Units of Measure"
        Me.laUOM.AccessibleName = "UOM"
        Me.laUOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laUOM.Location = New System.Drawing.Point(184, 16)
        Me.laUOM.Name = "laUOM"
        Me.laUOM.Size = New System.Drawing.Size(56, 16)
        Me.laUOM.TabIndex = 45
        Me.laUOM.Text = "INCH"
        Me.laUOM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.laUOM, "Units of Measure are in ""Inch"" (inch/pound) or ""metric"" (newton, millimeter) syst" & _
                "ems")
        '
        'laAxis
        '
        Me.laAxis.AccessibleDescription = "Axis"
        Me.laAxis.AccessibleName = "Axis"
        Me.laAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laAxis.Location = New System.Drawing.Point(88, 16)
        Me.laAxis.Name = "laAxis"
        Me.laAxis.Size = New System.Drawing.Size(56, 16)
        Me.laAxis.TabIndex = 47
        Me.laAxis.Text = "X-X Axis"
        Me.laAxis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.laAxis, "The X-X axis is ""regular""; the Y-Y axis is rotated 90° from X-X.")
        '
        'laShapeFilter
        '
        Me.laShapeFilter.AccessibleDescription = "Shape Filter"
        Me.laShapeFilter.AccessibleName = "ShapeFilter"
        Me.laShapeFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laShapeFilter.Location = New System.Drawing.Point(368, 16)
        Me.laShapeFilter.Name = "laShapeFilter"
        Me.laShapeFilter.Size = New System.Drawing.Size(56, 16)
        Me.laShapeFilter.TabIndex = 49
        Me.laShapeFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.laShapeFilter, "Select a shape to limit the listings in Find-A-Shape and Choose-A-Shape, or choos" & _
                "e ""All"".")
        '
        'tbX
        '
        Me.tbX.AccessibleDescription = "X location dimension"
        Me.tbX.AccessibleName = "locationX"
        Me.tbX.ForeColor = System.Drawing.Color.Magenta
        Me.tbX.Location = New System.Drawing.Point(176, 48)
        Me.tbX.Name = "tbX"
        Me.tbX.Size = New System.Drawing.Size(50, 22)
        Me.tbX.TabIndex = 9
        Me.tbX.Text = ""
        Me.tbX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbX, "Set the ""x"" dimension, per sketch (above), and see the stress and deflections ther" & _
                "e (below).")
        '
        'tbW
        '
        Me.tbW.AccessibleDescription = "W location dimension"
        Me.tbW.AccessibleName = "locationW"
        Me.tbW.ForeColor = System.Drawing.Color.Magenta
        Me.tbW.Location = New System.Drawing.Point(376, 48)
        Me.tbW.Name = "tbW"
        Me.tbW.Size = New System.Drawing.Size(50, 22)
        Me.tbW.TabIndex = 12
        Me.tbW.Text = ""
        Me.tbW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbW, "Set the ""w"" dimension, per sketch (above), and see the stress and deflections the" & _
                "re (below)")
        '
        'tbV
        '
        Me.tbV.AccessibleDescription = "V location dimension"
        Me.tbV.AccessibleName = "locationV"
        Me.tbV.ForeColor = System.Drawing.Color.Magenta
        Me.tbV.Location = New System.Drawing.Point(312, 48)
        Me.tbV.Name = "tbV"
        Me.tbV.Size = New System.Drawing.Size(50, 22)
        Me.tbV.TabIndex = 11
        Me.tbV.Text = ""
        Me.tbV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbV, "Set the ""v"" dimension, per sketch (above), and see the stress and deflections the" & _
                "re (below)")
        '
        'tbU
        '
        Me.tbU.AccessibleDescription = "U location dimension"
        Me.tbU.AccessibleName = "locationU"
        Me.tbU.ForeColor = System.Drawing.Color.Magenta
        Me.tbU.Location = New System.Drawing.Point(240, 48)
        Me.tbU.Name = "tbU"
        Me.tbU.Size = New System.Drawing.Size(50, 22)
        Me.tbU.TabIndex = 10
        Me.tbU.Text = ""
        Me.tbU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbU, "Set the ""u"" dimension, per sketch (above), and see the stress and deflections the" & _
                "re (below)")
        '
        'tcDetermineShape
        '
        Me.tcDetermineShape.AccessibleDescription = "Shape Selection Tabs"
        Me.tcDetermineShape.AccessibleName = "ShapeSelectionTabs"
        Me.tcDetermineShape.Controls.Add(Me.tpFindAShape)
        Me.tcDetermineShape.Controls.Add(Me.tpChooseAShape)
        Me.tcDetermineShape.Controls.Add(Me.tpUserDefinedShape)
        Me.tcDetermineShape.Controls.Add(Me.tpIZ)
        Me.tcDetermineShape.Location = New System.Drawing.Point(16, 256)
        Me.tcDetermineShape.Name = "tcDetermineShape"
        Me.tcDetermineShape.SelectedIndex = 0
        Me.tcDetermineShape.Size = New System.Drawing.Size(464, 368)
        Me.tcDetermineShape.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.tcDetermineShape, "Choose a method of shape selection: Find, Choose, Custom, or Exact I and Z values" & _
                ".")
        '
        'tpFindAShape
        '
        Me.tpFindAShape.AccessibleDescription = "Find-A-Shape Tab"
        Me.tpFindAShape.AccessibleName = "tabFindAShape"
        Me.tpFindAShape.Controls.Add(Me.tbZMin)
        Me.tpFindAShape.Controls.Add(Me.tbIMin)
        Me.tpFindAShape.Controls.Add(Me.laUOMZMin)
        Me.tpFindAShape.Controls.Add(Me.laUOMIMin)
        Me.tpFindAShape.Controls.Add(Me.laTitleMinZ)
        Me.tpFindAShape.Controls.Add(Me.laTitleMinI)
        Me.tpFindAShape.Controls.Add(Me.laAllowDeflection)
        Me.tpFindAShape.Controls.Add(Me.laAllowStress)
        Me.tpFindAShape.Controls.Add(Me.tbAllowDeflection)
        Me.tpFindAShape.Controls.Add(Me.tbAllowStress)
        Me.tpFindAShape.Controls.Add(Me.cbAllowDeflection)
        Me.tpFindAShape.Controls.Add(Me.cbAllowStress)
        Me.tpFindAShape.Controls.Add(Me.DataGrid1)
        Me.tpFindAShape.Location = New System.Drawing.Point(4, 25)
        Me.tpFindAShape.Name = "tpFindAShape"
        Me.tpFindAShape.Size = New System.Drawing.Size(456, 339)
        Me.tpFindAShape.TabIndex = 0
        Me.tpFindAShape.Text = "Find-A-Shape"
        Me.ToolTip1.SetToolTip(Me.tpFindAShape, "Find-A-Shape ""back-calculates"" to show only the shapes that meet your criteria fo" & _
                "r stress, deflection, and specific cross-section type.")
        '
        'tbZMin
        '
        Me.tbZMin.AccessibleDescription = "Minimum Z Value"
        Me.tbZMin.AccessibleName = "MinimumZValue"
        Me.tbZMin.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbZMin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbZMin.Location = New System.Drawing.Point(339, 28)
        Me.tbZMin.Name = "tbZMin"
        Me.tbZMin.Size = New System.Drawing.Size(59, 15)
        Me.tbZMin.TabIndex = 58
        Me.tbZMin.TabStop = False
        Me.tbZMin.Text = ""
        Me.tbZMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbIMin
        '
        Me.tbIMin.AccessibleDescription = "Minimum I Value"
        Me.tbIMin.AccessibleName = "MinimumIValue"
        Me.tbIMin.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbIMin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbIMin.Location = New System.Drawing.Point(339, 6)
        Me.tbIMin.Name = "tbIMin"
        Me.tbIMin.Size = New System.Drawing.Size(59, 15)
        Me.tbIMin.TabIndex = 57
        Me.tbIMin.TabStop = False
        Me.tbIMin.Text = ""
        Me.tbIMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'laUOMZMin
        '
        Me.laUOMZMin.AccessibleDescription = "Minimum Z Units"
        Me.laUOMZMin.AccessibleName = "MinimumZUnits"
        Me.laUOMZMin.Location = New System.Drawing.Point(404, 26)
        Me.laUOMZMin.Name = "laUOMZMin"
        Me.laUOMZMin.Size = New System.Drawing.Size(48, 16)
        Me.laUOMZMin.TabIndex = 56
        Me.laUOMZMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'laUOMIMin
        '
        Me.laUOMIMin.AccessibleDescription = "Minimum I Units"
        Me.laUOMIMin.AccessibleName = "MinimumIUOM"
        Me.laUOMIMin.Location = New System.Drawing.Point(404, 7)
        Me.laUOMIMin.Name = "laUOMIMin"
        Me.laUOMIMin.Size = New System.Drawing.Size(48, 16)
        Me.laUOMIMin.TabIndex = 55
        Me.laUOMIMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'laTitleMinZ
        '
        Me.laTitleMinZ.AccessibleDescription = "Minimum Z Title"
        Me.laTitleMinZ.AccessibleName = "MinimumZTitle"
        Me.laTitleMinZ.Location = New System.Drawing.Point(298, 27)
        Me.laTitleMinZ.Name = "laTitleMinZ"
        Me.laTitleMinZ.Size = New System.Drawing.Size(43, 18)
        Me.laTitleMinZ.TabIndex = 52
        Me.laTitleMinZ.Text = "Z min ="
        '
        'laTitleMinI
        '
        Me.laTitleMinI.AccessibleDescription = "Minimum I Title"
        Me.laTitleMinI.AccessibleName = "MinimumITitle"
        Me.laTitleMinI.Location = New System.Drawing.Point(298, 8)
        Me.laTitleMinI.Name = "laTitleMinI"
        Me.laTitleMinI.Size = New System.Drawing.Size(38, 19)
        Me.laTitleMinI.TabIndex = 50
        Me.laTitleMinI.Text = "I min ="
        '
        'laAllowDeflection
        '
        Me.laAllowDeflection.AccessibleDescription = "Allowable Deflection Units"
        Me.laAllowDeflection.AccessibleName = "AllowableDeflectionUnits"
        Me.laAllowDeflection.Location = New System.Drawing.Point(230, 5)
        Me.laAllowDeflection.Name = "laAllowDeflection"
        Me.laAllowDeflection.Size = New System.Drawing.Size(40, 18)
        Me.laAllowDeflection.TabIndex = 90
        Me.laAllowDeflection.Text = "mm"
        '
        'laAllowStress
        '
        Me.laAllowStress.AccessibleDescription = "Allowable Stress Units"
        Me.laAllowStress.AccessibleName = "AllowableStressUnits"
        Me.laAllowStress.Location = New System.Drawing.Point(231, 28)
        Me.laAllowStress.Name = "laAllowStress"
        Me.laAllowStress.Size = New System.Drawing.Size(57, 17)
        Me.laAllowStress.TabIndex = 91
        Me.laAllowStress.Text = "N/mm^2"
        '
        'tbAllowDeflection
        '
        Me.tbAllowDeflection.AccessibleDescription = "Allowable Deflection Value"
        Me.tbAllowDeflection.AccessibleName = "AllowableDeflectionValue"
        Me.tbAllowDeflection.Location = New System.Drawing.Point(148, 6)
        Me.tbAllowDeflection.Name = "tbAllowDeflection"
        Me.tbAllowDeflection.Size = New System.Drawing.Size(78, 22)
        Me.tbAllowDeflection.TabIndex = 2
        Me.tbAllowDeflection.Text = ""
        Me.tbAllowDeflection.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbAllowStress
        '
        Me.tbAllowStress.AccessibleDescription = "Allowable Stress Value"
        Me.tbAllowStress.AccessibleName = "AllowableStressValue"
        Me.tbAllowStress.Location = New System.Drawing.Point(148, 26)
        Me.tbAllowStress.Name = "tbAllowStress"
        Me.tbAllowStress.Size = New System.Drawing.Size(78, 22)
        Me.tbAllowStress.TabIndex = 4
        Me.tbAllowStress.Text = ""
        Me.tbAllowStress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbAllowDeflection
        '
        Me.cbAllowDeflection.AccessibleDescription = "Allowable Deflection Checkbox"
        Me.cbAllowDeflection.AccessibleName = "AllowableDeflectionCheckbox"
        Me.cbAllowDeflection.Location = New System.Drawing.Point(6, 6)
        Me.cbAllowDeflection.Name = "cbAllowDeflection"
        Me.cbAllowDeflection.Size = New System.Drawing.Size(150, 17)
        Me.cbAllowDeflection.TabIndex = 1
        Me.cbAllowDeflection.Text = "Allowable Deflection"
        '
        'cbAllowStress
        '
        Me.cbAllowStress.AccessibleDescription = "Allowable Stress Checkbox"
        Me.cbAllowStress.AccessibleName = "AllowableStressCheckbox"
        Me.cbAllowStress.Location = New System.Drawing.Point(6, 28)
        Me.cbAllowStress.Name = "cbAllowStress"
        Me.cbAllowStress.Size = New System.Drawing.Size(135, 17)
        Me.cbAllowStress.TabIndex = 3
        Me.cbAllowStress.Text = "Allowable Stress"
        '
        'DataGrid1
        '
        Me.DataGrid1.AccessibleDescription = "Find-A-Shape Data"
        Me.DataGrid1.AccessibleName = "FindAShapeData"
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.DataSource = Me.dvFind
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(5, 49)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.PreferredColumnWidth = 100
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(443, 287)
        Me.DataGrid1.TabIndex = 5
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'dvFind
        '
        Me.dvFind.Table = Me.dtFindMetricXX
        '
        'dtFindMetricXX
        '
        Me.dtFindMetricXX.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeFindMetricX, Me.dcDescFindMetricX, Me.dcWLFindMetricX, Me.dcDepthFindMetricX, Me.dcIFindMetricX, Me.dcZFindMetricX})
        Me.dtFindMetricXX.TableName = "dtFindMetricXX"
        '
        'dcTypeFindMetricX
        '
        Me.dcTypeFindMetricX.ColumnName = "Type"
        '
        'dcDescFindMetricX
        '
        Me.dcDescFindMetricX.ColumnName = "Description"
        '
        'dcWLFindMetricX
        '
        Me.dcWLFindMetricX.Caption = "W/L"
        Me.dcWLFindMetricX.ColumnName = "WL"
        Me.dcWLFindMetricX.DataType = GetType(Double)
        '
        'dcDepthFindMetricX
        '
        Me.dcDepthFindMetricX.ColumnName = "Depth"
        Me.dcDepthFindMetricX.DataType = GetType(Double)
        '
        'dcIFindMetricX
        '
        Me.dcIFindMetricX.ColumnName = "I"
        Me.dcIFindMetricX.DataType = GetType(Double)
        '
        'dcZFindMetricX
        '
        Me.dcZFindMetricX.ColumnName = "Z"
        Me.dcZFindMetricX.DataType = GetType(Double)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn3, Me.DataGridTextBoxColumn4, Me.DataGridTextBoxColumn5})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "DataGrid1"
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.MappingName = "Type"
        Me.DataGridTextBoxColumn1.Width = 15
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.MappingName = "WL"
        Me.DataGridTextBoxColumn2.Width = 75
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.MappingName = "Depth"
        Me.DataGridTextBoxColumn3.Width = 75
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.MappingName = "I"
        Me.DataGridTextBoxColumn4.Width = 75
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.DataGridTextBoxColumn5.Format = "N"
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.MappingName = "Z"
        Me.DataGridTextBoxColumn5.ReadOnly = True
        Me.DataGridTextBoxColumn5.Width = 75
        '
        'tpChooseAShape
        '
        Me.tpChooseAShape.AccessibleDescription = "Choose-A-Shape Tab"
        Me.tpChooseAShape.AccessibleName = "tabChooseAShape"
        Me.tpChooseAShape.Controls.Add(Me.DataGrid2)
        Me.tpChooseAShape.Location = New System.Drawing.Point(4, 22)
        Me.tpChooseAShape.Name = "tpChooseAShape"
        Me.tpChooseAShape.Size = New System.Drawing.Size(456, 342)
        Me.tpChooseAShape.TabIndex = 1
        Me.tpChooseAShape.Text = "Choose-A-Shape"
        Me.ToolTip1.SetToolTip(Me.tpChooseAShape, "Choose-A-Shape lets you select a specific shape and size from the AISC Shapes Dat" & _
                "abase, without regard to allowable stress or deflection.")
        '
        'DataGrid2
        '
        Me.DataGrid2.AccessibleDescription = "Choose-A-Shape Data"
        Me.DataGrid2.AccessibleName = "ChooseAShapeData"
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.DataSource = Me.dvChoose
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(7, 27)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.PreferredColumnWidth = 100
        Me.DataGrid2.ReadOnly = True
        Me.DataGrid2.Size = New System.Drawing.Size(443, 305)
        Me.DataGrid2.TabIndex = 50
        Me.DataGrid2.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle2})
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.DataGrid = Me.DataGrid2
        Me.DataGridTableStyle2.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn6, Me.DataGridTextBoxColumn7, Me.DataGridTextBoxColumn8, Me.DataGridTextBoxColumn9})
        Me.DataGridTableStyle2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle2.MappingName = "DataGrid2"
        Me.DataGridTableStyle2.PreferredColumnWidth = 10
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Format = ""
        Me.DataGridTextBoxColumn6.FormatInfo = Nothing
        Me.DataGridTextBoxColumn6.MappingName = ""
        Me.DataGridTextBoxColumn6.Width = 10
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Format = ""
        Me.DataGridTextBoxColumn7.FormatInfo = Nothing
        Me.DataGridTextBoxColumn7.MappingName = ""
        Me.DataGridTextBoxColumn7.Width = 15
        '
        'DataGridTextBoxColumn8
        '
        Me.DataGridTextBoxColumn8.Format = ""
        Me.DataGridTextBoxColumn8.FormatInfo = Nothing
        Me.DataGridTextBoxColumn8.MappingName = ""
        Me.DataGridTextBoxColumn8.Width = 150
        '
        'DataGridTextBoxColumn9
        '
        Me.DataGridTextBoxColumn9.Format = ""
        Me.DataGridTextBoxColumn9.FormatInfo = Nothing
        Me.DataGridTextBoxColumn9.MappingName = ""
        Me.DataGridTextBoxColumn9.Width = 10
        '
        'tpUserDefinedShape
        '
        Me.tpUserDefinedShape.AccessibleDescription = "Custom Shapes"
        Me.tpUserDefinedShape.AccessibleName = "tabCustomShapes"
        Me.tpUserDefinedShape.Controls.Add(Me.laImagesCustom)
        Me.tpUserDefinedShape.Controls.Add(Me.laUOMDim4)
        Me.tpUserDefinedShape.Controls.Add(Me.laUOMDim3)
        Me.tpUserDefinedShape.Controls.Add(Me.laUOMDim2)
        Me.tpUserDefinedShape.Controls.Add(Me.laUOMDim1)
        Me.tpUserDefinedShape.Controls.Add(Me.laDim4)
        Me.tpUserDefinedShape.Controls.Add(Me.laDim3)
        Me.tpUserDefinedShape.Controls.Add(Me.laDim2)
        Me.tpUserDefinedShape.Controls.Add(Me.laDim1)
        Me.tpUserDefinedShape.Controls.Add(Me.tbDim4)
        Me.tpUserDefinedShape.Controls.Add(Me.tbDim3)
        Me.tpUserDefinedShape.Controls.Add(Me.tbDim2)
        Me.tpUserDefinedShape.Controls.Add(Me.tbDim1)
        Me.tpUserDefinedShape.Controls.Add(Me.lbCustomShapes)
        Me.tpUserDefinedShape.Location = New System.Drawing.Point(4, 22)
        Me.tpUserDefinedShape.Name = "tpUserDefinedShape"
        Me.tpUserDefinedShape.Size = New System.Drawing.Size(456, 342)
        Me.tpUserDefinedShape.TabIndex = 2
        Me.tpUserDefinedShape.Text = "Custom Shapes"
        Me.ToolTip1.SetToolTip(Me.tpUserDefinedShape, "When you need a beam that is not in the AISC Database, but is a common beam shape" & _
                ", you can define its dimensions here, and see the stresses and deflections for i" & _
                "t.")
        '
        'laImagesCustom
        '
        Me.laImagesCustom.AccessibleDescription = "Custom Shapes Sketches"
        Me.laImagesCustom.AccessibleName = "CustomShapesSketches"
        Me.laImagesCustom.ImageList = Me.ilCustomShapes
        Me.laImagesCustom.Location = New System.Drawing.Point(252, 18)
        Me.laImagesCustom.Name = "laImagesCustom"
        Me.laImagesCustom.Size = New System.Drawing.Size(170, 170)
        Me.laImagesCustom.TabIndex = 13
        '
        'ilCustomShapes
        '
        Me.ilCustomShapes.ImageSize = New System.Drawing.Size(170, 170)
        Me.ilCustomShapes.ImageStream = CType(resources.GetObject("ilCustomShapes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilCustomShapes.TransparentColor = System.Drawing.Color.Transparent
        '
        'laUOMDim4
        '
        Me.laUOMDim4.AccessibleDescription = "Custom Shapes Fourth Dimension Units"
        Me.laUOMDim4.AccessibleName = "UOM_CSDim4"
        Me.laUOMDim4.Location = New System.Drawing.Point(198, 166)
        Me.laUOMDim4.Name = "laUOMDim4"
        Me.laUOMDim4.Size = New System.Drawing.Size(31, 19)
        Me.laUOMDim4.TabIndex = 12
        '
        'laUOMDim3
        '
        Me.laUOMDim3.AccessibleDescription = "Custom Shapes Third Dimension Units"
        Me.laUOMDim3.AccessibleName = "UOM_CSDim3"
        Me.laUOMDim3.Location = New System.Drawing.Point(198, 141)
        Me.laUOMDim3.Name = "laUOMDim3"
        Me.laUOMDim3.Size = New System.Drawing.Size(31, 19)
        Me.laUOMDim3.TabIndex = 11
        '
        'laUOMDim2
        '
        Me.laUOMDim2.AccessibleDescription = "Custom Shapes Second Dimension Units"
        Me.laUOMDim2.AccessibleName = "UOM_CSDim2"
        Me.laUOMDim2.Location = New System.Drawing.Point(198, 120)
        Me.laUOMDim2.Name = "laUOMDim2"
        Me.laUOMDim2.Size = New System.Drawing.Size(31, 19)
        Me.laUOMDim2.TabIndex = 10
        '
        'laUOMDim1
        '
        Me.laUOMDim1.AccessibleDescription = "Custom Shapes First Dimension Units"
        Me.laUOMDim1.AccessibleName = "UOM_CSDim1"
        Me.laUOMDim1.Location = New System.Drawing.Point(198, 95)
        Me.laUOMDim1.Name = "laUOMDim1"
        Me.laUOMDim1.Size = New System.Drawing.Size(31, 19)
        Me.laUOMDim1.TabIndex = 9
        '
        'laDim4
        '
        Me.laDim4.AccessibleDescription = "Custom Shapes Fourth Dimension"
        Me.laDim4.AccessibleName = "CSDim4_Name"
        Me.laDim4.Location = New System.Drawing.Point(80, 166)
        Me.laDim4.Name = "laDim4"
        Me.laDim4.Size = New System.Drawing.Size(31, 19)
        Me.laDim4.TabIndex = 8
        '
        'laDim3
        '
        Me.laDim3.AccessibleDescription = "Custom Shapes Third Dimension Name"
        Me.laDim3.AccessibleName = "CSDim3_Name"
        Me.laDim3.Location = New System.Drawing.Point(79, 141)
        Me.laDim3.Name = "laDim3"
        Me.laDim3.Size = New System.Drawing.Size(31, 19)
        Me.laDim3.TabIndex = 7
        '
        'laDim2
        '
        Me.laDim2.AccessibleDescription = "Custom Shapes Second Dimension Name"
        Me.laDim2.AccessibleName = "CSDim2_Name"
        Me.laDim2.Location = New System.Drawing.Point(81, 120)
        Me.laDim2.Name = "laDim2"
        Me.laDim2.Size = New System.Drawing.Size(31, 19)
        Me.laDim2.TabIndex = 6
        '
        'laDim1
        '
        Me.laDim1.AccessibleDescription = "Custom Shapes First Dimension Name"
        Me.laDim1.AccessibleName = "CSDim1_Name"
        Me.laDim1.Location = New System.Drawing.Point(80, 95)
        Me.laDim1.Name = "laDim1"
        Me.laDim1.Size = New System.Drawing.Size(31, 19)
        Me.laDim1.TabIndex = 5
        '
        'tbDim4
        '
        Me.tbDim4.AccessibleDescription = "Custom Shapes, Fourth Dimension"
        Me.tbDim4.AccessibleName = "CSDim4"
        Me.tbDim4.Location = New System.Drawing.Point(117, 166)
        Me.tbDim4.Name = "tbDim4"
        Me.tbDim4.Size = New System.Drawing.Size(75, 22)
        Me.tbDim4.TabIndex = 4
        Me.tbDim4.Text = ""
        '
        'tbDim3
        '
        Me.tbDim3.AccessibleDescription = "Custom Shapes Third Dimension"
        Me.tbDim3.AccessibleName = "CSDim3"
        Me.tbDim3.Location = New System.Drawing.Point(117, 142)
        Me.tbDim3.Name = "tbDim3"
        Me.tbDim3.Size = New System.Drawing.Size(75, 22)
        Me.tbDim3.TabIndex = 3
        Me.tbDim3.Text = ""
        '
        'tbDim2
        '
        Me.tbDim2.AccessibleDescription = "Custom Shapes, Second Dimension"
        Me.tbDim2.AccessibleName = "CSDim2"
        Me.tbDim2.Location = New System.Drawing.Point(117, 118)
        Me.tbDim2.Name = "tbDim2"
        Me.tbDim2.Size = New System.Drawing.Size(75, 22)
        Me.tbDim2.TabIndex = 2
        Me.tbDim2.Text = ""
        '
        'tbDim1
        '
        Me.tbDim1.AccessibleDescription = "Custom Shapes, First Dimension"
        Me.tbDim1.AccessibleName = "CSDim1"
        Me.tbDim1.Location = New System.Drawing.Point(117, 94)
        Me.tbDim1.Name = "tbDim1"
        Me.tbDim1.Size = New System.Drawing.Size(75, 22)
        Me.tbDim1.TabIndex = 1
        Me.tbDim1.Text = ""
        '
        'lbCustomShapes
        '
        Me.lbCustomShapes.AccessibleDescription = "Custom Shapes List"
        Me.lbCustomShapes.AccessibleName = "CustomShapesList"
        Me.lbCustomShapes.ItemHeight = 16
        Me.lbCustomShapes.Items.AddRange(New Object() {"Rectangular & Square, Solid", "Rectangular & Square, Hollow", "Round, Solid", "Round, Hollow", "Plate Angle, Vertical Leg Up", "Plate Angle, Vertical Leg Down", "Plate Channel, Web Horizontal", "Plate Channel, Web Vertical", "Plate I-Shape, Web Horizontal", "Plate I-Shape, Web Vertical", "Plate Tee-Shape, Upright", "Equal Rectangles, Horizontal"})
        Me.lbCustomShapes.Location = New System.Drawing.Point(33, 15)
        Me.lbCustomShapes.Name = "lbCustomShapes"
        Me.lbCustomShapes.Size = New System.Drawing.Size(210, 68)
        Me.lbCustomShapes.TabIndex = 0
        '
        'tpIZ
        '
        Me.tpIZ.AccessibleDescription = "Exact I, Z Tab"
        Me.tpIZ.AccessibleName = "tabExactIZ"
        Me.tpIZ.Controls.Add(Me.laExactZ)
        Me.tpIZ.Controls.Add(Me.laExactI)
        Me.tpIZ.Controls.Add(Me.laTitleExactZ)
        Me.tpIZ.Controls.Add(Me.laTitleExactI)
        Me.tpIZ.Controls.Add(Me.tbExactZ)
        Me.tpIZ.Controls.Add(Me.tbExactI)
        Me.tpIZ.Location = New System.Drawing.Point(4, 22)
        Me.tpIZ.Name = "tpIZ"
        Me.tpIZ.Size = New System.Drawing.Size(456, 342)
        Me.tpIZ.TabIndex = 3
        Me.tpIZ.Text = "Exact I, Z"
        Me.ToolTip1.SetToolTip(Me.tpIZ, "When you need a shape that is neither in the AISC database, nor definable in ""Cu" & _
                "stom Shapes"", you can define its properties (moment-of-inertia and section modu" & _
                "lus) here, and see the resulting stresses and deflections.")
        '
        'laExactZ
        '
        Me.laExactZ.AccessibleDescription = "Exact Z Units"
        Me.laExactZ.AccessibleName = "UOM_ExactZ"
        Me.laExactZ.Location = New System.Drawing.Point(235, 51)
        Me.laExactZ.Name = "laExactZ"
        Me.laExactZ.Size = New System.Drawing.Size(60, 16)
        Me.laExactZ.TabIndex = 5
        '
        'laExactI
        '
        Me.laExactI.AccessibleDescription = "Exact I Units"
        Me.laExactI.AccessibleName = "UOM_ExactI"
        Me.laExactI.Location = New System.Drawing.Point(235, 26)
        Me.laExactI.Name = "laExactI"
        Me.laExactI.Size = New System.Drawing.Size(58, 19)
        Me.laExactI.TabIndex = 4
        '
        'laTitleExactZ
        '
        Me.laTitleExactZ.AccessibleDescription = "Exact Z Title"
        Me.laTitleExactZ.AccessibleName = "ExactZTitle"
        Me.laTitleExactZ.Location = New System.Drawing.Point(131, 47)
        Me.laTitleExactZ.Name = "laTitleExactZ"
        Me.laTitleExactZ.Size = New System.Drawing.Size(33, 20)
        Me.laTitleExactZ.TabIndex = 3
        Me.laTitleExactZ.Text = "Z ="
        Me.laTitleExactZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'laTitleExactI
        '
        Me.laTitleExactI.AccessibleDescription = "Exact I Title"
        Me.laTitleExactI.AccessibleName = "ExactITitle"
        Me.laTitleExactI.Location = New System.Drawing.Point(138, 25)
        Me.laTitleExactI.Name = "laTitleExactI"
        Me.laTitleExactI.Size = New System.Drawing.Size(26, 19)
        Me.laTitleExactI.TabIndex = 2
        Me.laTitleExactI.Text = "I ="
        Me.laTitleExactI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbExactZ
        '
        Me.tbExactZ.AccessibleDescription = "Exact Z Value"
        Me.tbExactZ.AccessibleName = "ExactZValue"
        Me.tbExactZ.Location = New System.Drawing.Point(170, 45)
        Me.tbExactZ.Name = "tbExactZ"
        Me.tbExactZ.Size = New System.Drawing.Size(57, 22)
        Me.tbExactZ.TabIndex = 1
        Me.tbExactZ.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbExactZ, "Section modulus for the section.")
        '
        'tbExactI
        '
        Me.tbExactI.AccessibleDescription = "Exact I Value"
        Me.tbExactI.AccessibleName = "ExactIValue"
        Me.tbExactI.Location = New System.Drawing.Point(170, 24)
        Me.tbExactI.Name = "tbExactI"
        Me.tbExactI.Size = New System.Drawing.Size(57, 22)
        Me.tbExactI.TabIndex = 0
        Me.tbExactI.Text = ""
        Me.ToolTip1.SetToolTip(Me.tbExactI, "Moment-of-inertia for the section.")
        '
        'tbZActual
        '
        Me.tbZActual.AccessibleDescription = "Actual Z Value"
        Me.tbZActual.AccessibleName = "ActualZValue"
        Me.tbZActual.AutoSize = False
        Me.tbZActual.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbZActual.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbZActual.Location = New System.Drawing.Point(48, 56)
        Me.tbZActual.Name = "tbZActual"
        Me.tbZActual.ReadOnly = True
        Me.tbZActual.Size = New System.Drawing.Size(48, 16)
        Me.tbZActual.TabIndex = 67
        Me.tbZActual.TabStop = False
        Me.tbZActual.Text = ""
        Me.tbZActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbZActual, "Actual ""Z"" value.")
        '
        'tbIActual
        '
        Me.tbIActual.AccessibleDescription = "Actual I Value"
        Me.tbIActual.AccessibleName = "ActualIValue"
        Me.tbIActual.AutoSize = False
        Me.tbIActual.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbIActual.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbIActual.Location = New System.Drawing.Point(48, 24)
        Me.tbIActual.Name = "tbIActual"
        Me.tbIActual.ReadOnly = True
        Me.tbIActual.Size = New System.Drawing.Size(48, 16)
        Me.tbIActual.TabIndex = 66
        Me.tbIActual.TabStop = False
        Me.tbIActual.Text = ""
        Me.tbIActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbIActual, "Actual ""I"" value.")
        '
        'tbYV
        '
        Me.tbYV.AccessibleDescription = "Deflection at V"
        Me.tbYV.AccessibleName = "DeflectionV"
        Me.tbYV.AutoSize = False
        Me.tbYV.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbYV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbYV.Location = New System.Drawing.Point(288, 16)
        Me.tbYV.Name = "tbYV"
        Me.tbYV.ReadOnly = True
        Me.tbYV.Size = New System.Drawing.Size(64, 16)
        Me.tbYV.TabIndex = 58
        Me.tbYV.TabStop = False
        Me.tbYV.Text = ""
        Me.tbYV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbYV, "The deflection of the beam at location ""v"".")
        '
        'tbYU
        '
        Me.tbYU.AccessibleDescription = "Deflection at U"
        Me.tbYU.AccessibleName = "DeflectionU"
        Me.tbYU.AutoSize = False
        Me.tbYU.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbYU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbYU.Location = New System.Drawing.Point(224, 16)
        Me.tbYU.Name = "tbYU"
        Me.tbYU.ReadOnly = True
        Me.tbYU.Size = New System.Drawing.Size(64, 16)
        Me.tbYU.TabIndex = 57
        Me.tbYU.TabStop = False
        Me.tbYU.Text = ""
        Me.tbYU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbYU, "The deflection of the beam at location ""u"".")
        '
        'tbYX
        '
        Me.tbYX.AccessibleDescription = "Deflection at X"
        Me.tbYX.AccessibleName = "DeflectionX"
        Me.tbYX.AutoSize = False
        Me.tbYX.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbYX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbYX.Location = New System.Drawing.Point(160, 16)
        Me.tbYX.Name = "tbYX"
        Me.tbYX.ReadOnly = True
        Me.tbYX.Size = New System.Drawing.Size(64, 16)
        Me.tbYX.TabIndex = 56
        Me.tbYX.TabStop = False
        Me.tbYX.Text = ""
        Me.tbYX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbYX, "The deflection of the beam at location ""x"".")
        '
        'tbYMax
        '
        Me.tbYMax.AccessibleDescription = "Maximum deflection"
        Me.tbYMax.AccessibleName = "DeflectionMax"
        Me.tbYMax.AutoSize = False
        Me.tbYMax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbYMax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbYMax.Location = New System.Drawing.Point(80, 16)
        Me.tbYMax.Name = "tbYMax"
        Me.tbYMax.ReadOnly = True
        Me.tbYMax.Size = New System.Drawing.Size(64, 16)
        Me.tbYMax.TabIndex = 60
        Me.tbYMax.TabStop = False
        Me.tbYMax.Text = ""
        Me.tbYMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbYMax, "The maximum deflection in the beam.")
        Me.tbYMax.WordWrap = False
        '
        'tbYW
        '
        Me.tbYW.AccessibleDescription = "Deflection at W"
        Me.tbYW.AccessibleName = "DeflectionW"
        Me.tbYW.AutoSize = False
        Me.tbYW.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbYW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbYW.Location = New System.Drawing.Point(352, 16)
        Me.tbYW.Name = "tbYW"
        Me.tbYW.ReadOnly = True
        Me.tbYW.Size = New System.Drawing.Size(64, 16)
        Me.tbYW.TabIndex = 59
        Me.tbYW.TabStop = False
        Me.tbYW.Text = ""
        Me.tbYW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbYW, "The deflection of the beam at location ""w"".")
        '
        'tbSMax
        '
        Me.tbSMax.AccessibleDescription = "Maximum Stress"
        Me.tbSMax.AccessibleName = "StressMax"
        Me.tbSMax.AutoSize = False
        Me.tbSMax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbSMax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSMax.Location = New System.Drawing.Point(80, 16)
        Me.tbSMax.Name = "tbSMax"
        Me.tbSMax.ReadOnly = True
        Me.tbSMax.Size = New System.Drawing.Size(64, 16)
        Me.tbSMax.TabIndex = 55
        Me.tbSMax.TabStop = False
        Me.tbSMax.Text = ""
        Me.tbSMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSMax, "The maximum stress in the outermost fibers of the beam.")
        '
        'tbSW
        '
        Me.tbSW.AccessibleDescription = "Stress at W"
        Me.tbSW.AccessibleName = "StressW"
        Me.tbSW.AutoSize = False
        Me.tbSW.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbSW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSW.Location = New System.Drawing.Point(352, 16)
        Me.tbSW.Name = "tbSW"
        Me.tbSW.ReadOnly = True
        Me.tbSW.Size = New System.Drawing.Size(64, 16)
        Me.tbSW.TabIndex = 54
        Me.tbSW.TabStop = False
        Me.tbSW.Text = ""
        Me.tbSW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSW, "The stress in the outermost fibers of the beam at location ""w"".")
        '
        'tbSV
        '
        Me.tbSV.AccessibleDescription = "Stress at V"
        Me.tbSV.AccessibleName = "StressV"
        Me.tbSV.AutoSize = False
        Me.tbSV.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbSV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSV.Location = New System.Drawing.Point(288, 16)
        Me.tbSV.Name = "tbSV"
        Me.tbSV.ReadOnly = True
        Me.tbSV.Size = New System.Drawing.Size(64, 16)
        Me.tbSV.TabIndex = 53
        Me.tbSV.TabStop = False
        Me.tbSV.Text = ""
        Me.tbSV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSV, "The stress in the outermost fibers of the beam at location ""v"".")
        '
        'tbSU
        '
        Me.tbSU.AccessibleDescription = "Stress at U"
        Me.tbSU.AccessibleName = "StressU"
        Me.tbSU.AutoSize = False
        Me.tbSU.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbSU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSU.Location = New System.Drawing.Point(224, 16)
        Me.tbSU.Name = "tbSU"
        Me.tbSU.ReadOnly = True
        Me.tbSU.Size = New System.Drawing.Size(64, 16)
        Me.tbSU.TabIndex = 52
        Me.tbSU.TabStop = False
        Me.tbSU.Text = ""
        Me.tbSU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSU, "The stress in the outermost fibers of the beam at location ""u"".")
        '
        'tbSX
        '
        Me.tbSX.AccessibleDescription = "Stress at X"
        Me.tbSX.AccessibleName = "StressX"
        Me.tbSX.AutoSize = False
        Me.tbSX.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tbSX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbSX.Location = New System.Drawing.Point(160, 16)
        Me.tbSX.Name = "tbSX"
        Me.tbSX.ReadOnly = True
        Me.tbSX.Size = New System.Drawing.Size(64, 16)
        Me.tbSX.TabIndex = 51
        Me.tbSX.TabStop = False
        Me.tbSX.Text = ""
        Me.tbSX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbSX, "The maximum stress in the outermost fibers of the beam.")
        '
        'laUOMYoung
        '
        Me.laUOMYoung.AccessibleDescription = "Modulus of Elasticity Units"
        Me.laUOMYoung.AccessibleName = "UOM_MOE"
        Me.laUOMYoung.Location = New System.Drawing.Point(888, 16)
        Me.laUOMYoung.Name = "laUOMYoung"
        Me.laUOMYoung.Size = New System.Drawing.Size(56, 16)
        Me.laUOMYoung.TabIndex = 4
        Me.laUOMYoung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'laTitleSupport
        '
        Me.laTitleSupport.AccessibleDescription = "Support Title"
        Me.laTitleSupport.AccessibleName = "SupportTitle"
        Me.laTitleSupport.Location = New System.Drawing.Point(24, 56)
        Me.laTitleSupport.Name = "laTitleSupport"
        Me.laTitleSupport.Size = New System.Drawing.Size(56, 24)
        Me.laTitleSupport.TabIndex = 6
        Me.laTitleSupport.Text = "Supports"
        '
        'laTitleLoading
        '
        Me.laTitleLoading.AccessibleDescription = "Loading Title"
        Me.laTitleLoading.AccessibleName = "TitleLoading"
        Me.laTitleLoading.Location = New System.Drawing.Point(344, 56)
        Me.laTitleLoading.Name = "laTitleLoading"
        Me.laTitleLoading.Size = New System.Drawing.Size(64, 16)
        Me.laTitleLoading.TabIndex = 7
        Me.laTitleLoading.Text = "Loading"
        '
        'laTitleL
        '
        Me.laTitleL.AccessibleDescription = "L Dimension Title"
        Me.laTitleL.AccessibleName = "TitleL"
        Me.laTitleL.ForeColor = System.Drawing.Color.Blue
        Me.laTitleL.Location = New System.Drawing.Point(816, 96)
        Me.laTitleL.Name = "laTitleL"
        Me.laTitleL.Size = New System.Drawing.Size(16, 16)
        Me.laTitleL.TabIndex = 22
        Me.laTitleL.Text = "L"
        '
        'laTitlea
        '
        Me.laTitlea.AccessibleDescription = "a Dimension Title"
        Me.laTitlea.AccessibleName = "Titlea"
        Me.laTitlea.ForeColor = System.Drawing.Color.Blue
        Me.laTitlea.Location = New System.Drawing.Point(816, 136)
        Me.laTitlea.Name = "laTitlea"
        Me.laTitlea.Size = New System.Drawing.Size(16, 16)
        Me.laTitlea.TabIndex = 23
        Me.laTitlea.Text = "a"
        '
        'laTitleC
        '
        Me.laTitleC.AccessibleDescription = "c Dimension Title"
        Me.laTitleC.AccessibleName = "Titlec"
        Me.laTitleC.ForeColor = System.Drawing.Color.Blue
        Me.laTitleC.Location = New System.Drawing.Point(816, 184)
        Me.laTitleC.Name = "laTitleC"
        Me.laTitleC.Size = New System.Drawing.Size(16, 16)
        Me.laTitleC.TabIndex = 25
        Me.laTitleC.Text = "c"
        '
        'laTitleb
        '
        Me.laTitleb.AccessibleDescription = "b Dimension Title"
        Me.laTitleb.AccessibleName = "Titleb"
        Me.laTitleb.ForeColor = System.Drawing.Color.Blue
        Me.laTitleb.Location = New System.Drawing.Point(816, 160)
        Me.laTitleb.Name = "laTitleb"
        Me.laTitleb.Size = New System.Drawing.Size(16, 16)
        Me.laTitleb.TabIndex = 24
        Me.laTitleb.Text = "b"
        '
        'laTitled
        '
        Me.laTitled.AccessibleDescription = "d Dimension Title"
        Me.laTitled.AccessibleName = "Titled"
        Me.laTitled.ForeColor = System.Drawing.Color.Blue
        Me.laTitled.Location = New System.Drawing.Point(816, 208)
        Me.laTitled.Name = "laTitled"
        Me.laTitled.Size = New System.Drawing.Size(16, 16)
        Me.laTitled.TabIndex = 26
        Me.laTitled.Text = "d"
        '
        'laTitlex
        '
        Me.laTitlex.AccessibleDescription = "x Dimension Title"
        Me.laTitlex.AccessibleName = "xDimensionTitle"
        Me.laTitlex.ForeColor = System.Drawing.Color.Magenta
        Me.laTitlex.Location = New System.Drawing.Point(192, 16)
        Me.laTitlex.Name = "laTitlex"
        Me.laTitlex.Size = New System.Drawing.Size(16, 16)
        Me.laTitlex.TabIndex = 31
        Me.laTitlex.Text = "x"
        '
        'laTitlew
        '
        Me.laTitlew.AccessibleDescription = "w Dimension Title"
        Me.laTitlew.AccessibleName = "wDimensionTitle"
        Me.laTitlew.ForeColor = System.Drawing.Color.Magenta
        Me.laTitlew.Location = New System.Drawing.Point(392, 16)
        Me.laTitlew.Name = "laTitlew"
        Me.laTitlew.Size = New System.Drawing.Size(16, 16)
        Me.laTitlew.TabIndex = 30
        Me.laTitlew.Text = "w"
        '
        'laTitlev
        '
        Me.laTitlev.AccessibleDescription = "v Dimension Title"
        Me.laTitlev.AccessibleName = "vDimensionTitle"
        Me.laTitlev.ForeColor = System.Drawing.Color.Magenta
        Me.laTitlev.Location = New System.Drawing.Point(328, 16)
        Me.laTitlev.Name = "laTitlev"
        Me.laTitlev.Size = New System.Drawing.Size(16, 16)
        Me.laTitlev.TabIndex = 29
        Me.laTitlev.Text = "v"
        '
        'laTitleu
        '
        Me.laTitleu.AccessibleDescription = "u Dimension Title"
        Me.laTitleu.AccessibleName = "uDimensionTitle"
        Me.laTitleu.ForeColor = System.Drawing.Color.Magenta
        Me.laTitleu.Location = New System.Drawing.Point(256, 16)
        Me.laTitleu.Name = "laTitleu"
        Me.laTitleu.Size = New System.Drawing.Size(16, 16)
        Me.laTitleu.TabIndex = 28
        Me.laTitleu.Text = "u"
        '
        'laTitleP
        '
        Me.laTitleP.AccessibleDescription = "P Load Title"
        Me.laTitleP.AccessibleName = "TitleP"
        Me.laTitleP.Location = New System.Drawing.Point(816, 56)
        Me.laTitleP.Name = "laTitleP"
        Me.laTitleP.Size = New System.Drawing.Size(16, 16)
        Me.laTitleP.TabIndex = 27
        Me.laTitleP.Text = "P"
        '
        'laUnitsP
        '
        Me.laUnitsP.AccessibleDescription = "Beam Load Units"
        Me.laUnitsP.AccessibleName = "UOM_Load"
        Me.laUnitsP.Location = New System.Drawing.Point(912, 56)
        Me.laUnitsP.Name = "laUnitsP"
        Me.laUnitsP.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsP.TabIndex = 32
        Me.laUnitsP.Text = "N"
        '
        'laUnitsL
        '
        Me.laUnitsL.AccessibleDescription = "Beam Length Units"
        Me.laUnitsL.AccessibleName = "UOM_L"
        Me.laUnitsL.ForeColor = System.Drawing.Color.Blue
        Me.laUnitsL.Location = New System.Drawing.Point(912, 96)
        Me.laUnitsL.Name = "laUnitsL"
        Me.laUnitsL.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsL.TabIndex = 33
        Me.laUnitsL.Text = "mm"
        '
        'laUnitsB
        '
        Me.laUnitsB.AccessibleDescription = "Beam b dimension Units"
        Me.laUnitsB.AccessibleName = "UOM_b"
        Me.laUnitsB.ForeColor = System.Drawing.Color.Blue
        Me.laUnitsB.Location = New System.Drawing.Point(912, 160)
        Me.laUnitsB.Name = "laUnitsB"
        Me.laUnitsB.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsB.TabIndex = 35
        Me.laUnitsB.Text = "mm"
        '
        'laUnitsA
        '
        Me.laUnitsA.AccessibleDescription = "Beam a dimension Units"
        Me.laUnitsA.AccessibleName = "UOM_a"
        Me.laUnitsA.ForeColor = System.Drawing.Color.Blue
        Me.laUnitsA.Location = New System.Drawing.Point(912, 136)
        Me.laUnitsA.Name = "laUnitsA"
        Me.laUnitsA.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsA.TabIndex = 34
        Me.laUnitsA.Text = "mm"
        '
        'laUnitsC
        '
        Me.laUnitsC.AccessibleDescription = "Beam c dimension Units"
        Me.laUnitsC.AccessibleName = "UOM_c"
        Me.laUnitsC.ForeColor = System.Drawing.Color.Blue
        Me.laUnitsC.Location = New System.Drawing.Point(912, 184)
        Me.laUnitsC.Name = "laUnitsC"
        Me.laUnitsC.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsC.TabIndex = 36
        Me.laUnitsC.Text = "mm"
        '
        'laUnitsD
        '
        Me.laUnitsD.AccessibleDescription = "Beam d Dimension Units"
        Me.laUnitsD.AccessibleName = "UOM_d"
        Me.laUnitsD.ForeColor = System.Drawing.Color.Blue
        Me.laUnitsD.Location = New System.Drawing.Point(912, 208)
        Me.laUnitsD.Name = "laUnitsD"
        Me.laUnitsD.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsD.TabIndex = 37
        Me.laUnitsD.Text = "mm"
        '
        'laUnitsX
        '
        Me.laUnitsX.AccessibleDescription = "X dimension Units"
        Me.laUnitsX.AccessibleName = "UOM_X"
        Me.laUnitsX.ForeColor = System.Drawing.Color.Magenta
        Me.laUnitsX.Location = New System.Drawing.Point(184, 32)
        Me.laUnitsX.Name = "laUnitsX"
        Me.laUnitsX.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsX.TabIndex = 41
        Me.laUnitsX.Text = "mm"
        Me.laUnitsX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laUnitsW
        '
        Me.laUnitsW.AccessibleDescription = "W dimension Units"
        Me.laUnitsW.AccessibleName = "UOM_W"
        Me.laUnitsW.ForeColor = System.Drawing.Color.Magenta
        Me.laUnitsW.Location = New System.Drawing.Point(384, 32)
        Me.laUnitsW.Name = "laUnitsW"
        Me.laUnitsW.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsW.TabIndex = 40
        Me.laUnitsW.Text = "mm"
        Me.laUnitsW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laUnitsV
        '
        Me.laUnitsV.AccessibleDescription = "V dimension Units"
        Me.laUnitsV.AccessibleName = "UOM_V"
        Me.laUnitsV.ForeColor = System.Drawing.Color.Magenta
        Me.laUnitsV.Location = New System.Drawing.Point(320, 32)
        Me.laUnitsV.Name = "laUnitsV"
        Me.laUnitsV.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsV.TabIndex = 39
        Me.laUnitsV.Text = "mm"
        Me.laUnitsV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laUnitsU
        '
        Me.laUnitsU.AccessibleDescription = "U dimension Units"
        Me.laUnitsU.AccessibleName = "UOM_U"
        Me.laUnitsU.ForeColor = System.Drawing.Color.Magenta
        Me.laUnitsU.Location = New System.Drawing.Point(248, 32)
        Me.laUnitsU.Name = "laUnitsU"
        Me.laUnitsU.Size = New System.Drawing.Size(32, 16)
        Me.laUnitsU.TabIndex = 38
        Me.laUnitsU.Text = "mm"
        Me.laUnitsU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbResults
        '
        Me.gbResults.Controls.Add(Me.tbZActual)
        Me.gbResults.Controls.Add(Me.tbIActual)
        Me.gbResults.Controls.Add(Me.laTitleActualZ)
        Me.gbResults.Controls.Add(Me.laTitleActualI)
        Me.gbResults.Controls.Add(Me.laUOMZActual)
        Me.gbResults.Controls.Add(Me.laUOMIActual)
        Me.gbResults.Controls.Add(Me.GroupBox4)
        Me.gbResults.Controls.Add(Me.GroupBox3)
        Me.gbResults.Controls.Add(Me.GroupBox2)
        Me.gbResults.Controls.Add(Me.laUnitsW)
        Me.gbResults.Controls.Add(Me.laUnitsV)
        Me.gbResults.Controls.Add(Me.tbW)
        Me.gbResults.Controls.Add(Me.laTitlev)
        Me.gbResults.Controls.Add(Me.tbV)
        Me.gbResults.Controls.Add(Me.laTitlex)
        Me.gbResults.Controls.Add(Me.laTitlew)
        Me.gbResults.Controls.Add(Me.tbU)
        Me.gbResults.Controls.Add(Me.laUnitsX)
        Me.gbResults.Controls.Add(Me.laTitleu)
        Me.gbResults.Controls.Add(Me.laUnitsU)
        Me.gbResults.Controls.Add(Me.tbX)
        Me.gbResults.Location = New System.Drawing.Point(488, 256)
        Me.gbResults.Name = "gbResults"
        Me.gbResults.Size = New System.Drawing.Size(440, 216)
        Me.gbResults.TabIndex = 43
        Me.gbResults.TabStop = False
        Me.gbResults.Text = "Stresses and Deflections"
        '
        'laTitleActualZ
        '
        Me.laTitleActualZ.AccessibleDescription = "Actual Z Title"
        Me.laTitleActualZ.AccessibleName = "ActualZTitle"
        Me.laTitleActualZ.Location = New System.Drawing.Point(24, 56)
        Me.laTitleActualZ.Name = "laTitleActualZ"
        Me.laTitleActualZ.Size = New System.Drawing.Size(24, 16)
        Me.laTitleActualZ.TabIndex = 65
        Me.laTitleActualZ.Text = "Z="
        '
        'laTitleActualI
        '
        Me.laTitleActualI.AccessibleDescription = "Actual I Title"
        Me.laTitleActualI.AccessibleName = "ActualITitle"
        Me.laTitleActualI.Location = New System.Drawing.Point(24, 24)
        Me.laTitleActualI.Name = "laTitleActualI"
        Me.laTitleActualI.Size = New System.Drawing.Size(24, 16)
        Me.laTitleActualI.TabIndex = 64
        Me.laTitleActualI.Text = "I="
        '
        'laUOMZActual
        '
        Me.laUOMZActual.AccessibleDescription = "Actual Z Units"
        Me.laUOMZActual.AccessibleName = "UOM_ActualZ"
        Me.laUOMZActual.Location = New System.Drawing.Point(96, 56)
        Me.laUOMZActual.Name = "laUOMZActual"
        Me.laUOMZActual.Size = New System.Drawing.Size(64, 16)
        Me.laUOMZActual.TabIndex = 63
        '
        'laUOMIActual
        '
        Me.laUOMIActual.AccessibleDescription = "Actual I Units"
        Me.laUOMIActual.AccessibleName = "UOM_ActualI"
        Me.laUOMIActual.Location = New System.Drawing.Point(96, 24)
        Me.laUOMIActual.Name = "laUOMIActual"
        Me.laUOMIActual.Size = New System.Drawing.Size(64, 16)
        Me.laUOMIActual.TabIndex = 62
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tbYV)
        Me.GroupBox4.Controls.Add(Me.laUOMDeflection)
        Me.GroupBox4.Controls.Add(Me.laTitleDeflections)
        Me.GroupBox4.Controls.Add(Me.tbYU)
        Me.GroupBox4.Controls.Add(Me.tbYX)
        Me.GroupBox4.Controls.Add(Me.tbYMax)
        Me.GroupBox4.Controls.Add(Me.tbYW)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox4.TabIndex = 61
        Me.GroupBox4.TabStop = False
        '
        'laUOMDeflection
        '
        Me.laUOMDeflection.AccessibleDescription = "Deflection Units"
        Me.laUOMDeflection.AccessibleName = "UOM_Deflections"
        Me.laUOMDeflection.Location = New System.Drawing.Point(24, 24)
        Me.laUOMDeflection.Name = "laUOMDeflection"
        Me.laUOMDeflection.Size = New System.Drawing.Size(32, 16)
        Me.laUOMDeflection.TabIndex = 47
        Me.laUOMDeflection.Text = "mm"
        Me.laUOMDeflection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laTitleDeflections
        '
        Me.laTitleDeflections.AccessibleDescription = "Title of box showing all deflections"
        Me.laTitleDeflections.AccessibleName = "TitleDeflections"
        Me.laTitleDeflections.Location = New System.Drawing.Point(8, 8)
        Me.laTitleDeflections.Name = "laTitleDeflections"
        Me.laTitleDeflections.Size = New System.Drawing.Size(72, 16)
        Me.laTitleDeflections.TabIndex = 48
        Me.laTitleDeflections.Text = "Deflections"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.laTitleAtv)
        Me.GroupBox3.Controls.Add(Me.laTitleAtw)
        Me.GroupBox3.Controls.Add(Me.laTitleAtu)
        Me.GroupBox3.Controls.Add(Me.laTitleAtx)
        Me.GroupBox3.Controls.Add(Me.laTitleAt)
        Me.GroupBox3.Controls.Add(Me.laTitleMax)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(424, 32)
        Me.GroupBox3.TabIndex = 53
        Me.GroupBox3.TabStop = False
        '
        'laTitleAtv
        '
        Me.laTitleAtv.AccessibleDescription = "Column Title: ""v"" position for stress and deflection "
        Me.laTitleAtv.AccessibleName = "TitleAtv"
        Me.laTitleAtv.ForeColor = System.Drawing.Color.Magenta
        Me.laTitleAtv.Location = New System.Drawing.Point(320, 8)
        Me.laTitleAtv.Name = "laTitleAtv"
        Me.laTitleAtv.Size = New System.Drawing.Size(16, 16)
        Me.laTitleAtv.TabIndex = 46
        Me.laTitleAtv.Text = "v"
        Me.laTitleAtv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laTitleAtw
        '
        Me.laTitleAtw.AccessibleDescription = "Column Title: ""w"" position for stress and deflection"
        Me.laTitleAtw.AccessibleName = "TitleAtw"
        Me.laTitleAtw.ForeColor = System.Drawing.Color.Magenta
        Me.laTitleAtw.Location = New System.Drawing.Point(384, 8)
        Me.laTitleAtw.Name = "laTitleAtw"
        Me.laTitleAtw.Size = New System.Drawing.Size(16, 16)
        Me.laTitleAtw.TabIndex = 47
        Me.laTitleAtw.Text = "w"
        Me.laTitleAtw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laTitleAtu
        '
        Me.laTitleAtu.AccessibleDescription = "Column Title: ""u"" position for stress and deflection"
        Me.laTitleAtu.AccessibleName = "TitleAtu"
        Me.laTitleAtu.ForeColor = System.Drawing.Color.Magenta
        Me.laTitleAtu.Location = New System.Drawing.Point(248, 8)
        Me.laTitleAtu.Name = "laTitleAtu"
        Me.laTitleAtu.Size = New System.Drawing.Size(24, 16)
        Me.laTitleAtu.TabIndex = 45
        Me.laTitleAtu.Text = "u"
        '
        'laTitleAtx
        '
        Me.laTitleAtx.AccessibleDescription = "Column Title: ""x"" position for stress and deflection"
        Me.laTitleAtx.AccessibleName = "TitleAtx"
        Me.laTitleAtx.ForeColor = System.Drawing.Color.Magenta
        Me.laTitleAtx.Location = New System.Drawing.Point(184, 8)
        Me.laTitleAtx.Name = "laTitleAtx"
        Me.laTitleAtx.Size = New System.Drawing.Size(16, 16)
        Me.laTitleAtx.TabIndex = 44
        Me.laTitleAtx.Text = "x"
        '
        'laTitleAt
        '
        Me.laTitleAt.AccessibleDescription = "Row Title of stresses and deflections ""at"""
        Me.laTitleAt.AccessibleName = "TitleAt"
        Me.laTitleAt.Location = New System.Drawing.Point(32, 8)
        Me.laTitleAt.Name = "laTitleAt"
        Me.laTitleAt.Size = New System.Drawing.Size(24, 16)
        Me.laTitleAt.TabIndex = 43
        Me.laTitleAt.Text = "At:"
        '
        'laTitleMax
        '
        Me.laTitleMax.AccessibleDescription = "Column Title for ""Maximum"" stress and deflection"
        Me.laTitleMax.AccessibleName = "TitleMax"
        Me.laTitleMax.Location = New System.Drawing.Point(80, 8)
        Me.laTitleMax.Name = "laTitleMax"
        Me.laTitleMax.Size = New System.Drawing.Size(64, 16)
        Me.laTitleMax.TabIndex = 42
        Me.laTitleMax.Text = "Maximum"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tbSMax)
        Me.GroupBox2.Controls.Add(Me.tbSW)
        Me.GroupBox2.Controls.Add(Me.tbSV)
        Me.GroupBox2.Controls.Add(Me.tbSU)
        Me.GroupBox2.Controls.Add(Me.laUOMStress)
        Me.GroupBox2.Controls.Add(Me.laTitleStresses)
        Me.GroupBox2.Controls.Add(Me.tbSX)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        '
        'laUOMStress
        '
        Me.laUOMStress.AccessibleDescription = "Stress Units"
        Me.laUOMStress.AccessibleName = "UOM_Stress"
        Me.laUOMStress.Location = New System.Drawing.Point(8, 24)
        Me.laUOMStress.Name = "laUOMStress"
        Me.laUOMStress.Size = New System.Drawing.Size(56, 16)
        Me.laUOMStress.TabIndex = 45
        Me.laUOMStress.Text = "N/mm^2"
        Me.laUOMStress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laTitleStresses
        '
        Me.laTitleStresses.AccessibleDescription = "Title of box showing all stresses"
        Me.laTitleStresses.AccessibleName = "TitleStresses"
        Me.laTitleStresses.Location = New System.Drawing.Point(8, 8)
        Me.laTitleStresses.Name = "laTitleStresses"
        Me.laTitleStresses.Size = New System.Drawing.Size(64, 16)
        Me.laTitleStresses.TabIndex = 44
        Me.laTitleStresses.Text = "Stresses"
        '
        'laTitleUnits
        '
        Me.laTitleUnits.AccessibleDescription = "Units Title"
        Me.laTitleUnits.AccessibleName = "Units"
        Me.laTitleUnits.Location = New System.Drawing.Point(136, 16)
        Me.laTitleUnits.Name = "laTitleUnits"
        Me.laTitleUnits.Size = New System.Drawing.Size(48, 16)
        Me.laTitleUnits.TabIndex = 44
        Me.laTitleUnits.Text = "Units"
        Me.laTitleUnits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'laTitleRotation
        '
        Me.laTitleRotation.AccessibleDescription = "Rotation Title"
        Me.laTitleRotation.AccessibleName = "TitleRotation"
        Me.laTitleRotation.Location = New System.Drawing.Point(8, 16)
        Me.laTitleRotation.Name = "laTitleRotation"
        Me.laTitleRotation.Size = New System.Drawing.Size(72, 16)
        Me.laTitleRotation.TabIndex = 46
        Me.laTitleRotation.Text = "Orientation"
        Me.laTitleRotation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.PowderBlue
        Me.GroupBox1.Controls.Add(Me.laTitleShapeFilter)
        Me.GroupBox1.Controls.Add(Me.laShapeFilter)
        Me.GroupBox1.Controls.Add(Me.laTitleRotation)
        Me.GroupBox1.Controls.Add(Me.laTitleUnits)
        Me.GroupBox1.Controls.Add(Me.laTitleMaterial)
        Me.GroupBox1.Controls.Add(Me.laTitleMOE)
        Me.GroupBox1.Controls.Add(Me.laMaterial)
        Me.GroupBox1.Controls.Add(Me.laAxis)
        Me.GroupBox1.Controls.Add(Me.laUOM)
        Me.GroupBox1.Controls.Add(Me.laYoung)
        Me.GroupBox1.Controls.Add(Me.laUOMYoung)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(952, 40)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        '
        'laTitleShapeFilter
        '
        Me.laTitleShapeFilter.AccessibleDescription = "Shape Filter Title"
        Me.laTitleShapeFilter.AccessibleName = "TitleShapeFilter"
        Me.laTitleShapeFilter.Location = New System.Drawing.Point(272, 16)
        Me.laTitleShapeFilter.Name = "laTitleShapeFilter"
        Me.laTitleShapeFilter.Size = New System.Drawing.Size(80, 16)
        Me.laTitleShapeFilter.TabIndex = 48
        Me.laTitleShapeFilter.Text = "Shape Filter"
        Me.laTitleShapeFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dsChooseAShape
        '
        Me.dsChooseAShape.DataSetName = "dsChooseAShape"
        Me.dsChooseAShape.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsChooseAShape.Tables.AddRange(New System.Data.DataTable() {Me.dtChooseMetricXX, Me.dtChooseMetricYY, Me.dtChooseInchXX, Me.dtChooseInchYY})
        '
        'dtChooseMetricXX
        '
        Me.dtChooseMetricXX.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeMX, Me.dcDescMX, Me.dcWLMX, Me.dcDepthMX, Me.dcIMX, Me.dcZMX})
        Me.dtChooseMetricXX.TableName = "dtChooseMetricXX"
        '
        'dcTypeMX
        '
        Me.dcTypeMX.ColumnName = "Type"
        '
        'dcDescMX
        '
        Me.dcDescMX.ColumnName = "Description"
        '
        'dcWLMX
        '
        Me.dcWLMX.Caption = "W/L"
        Me.dcWLMX.ColumnName = "WL"
        Me.dcWLMX.DataType = GetType(Double)
        '
        'dcDepthMX
        '
        Me.dcDepthMX.ColumnName = "Depth"
        Me.dcDepthMX.DataType = GetType(Double)
        '
        'dcIMX
        '
        Me.dcIMX.ColumnName = "I"
        Me.dcIMX.DataType = GetType(Double)
        '
        'dcZMX
        '
        Me.dcZMX.ColumnName = "Z"
        Me.dcZMX.DataType = GetType(Double)
        '
        'dtChooseMetricYY
        '
        Me.dtChooseMetricYY.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeMY, Me.dcDescMY, Me.dcWLMY, Me.dcDepthMY, Me.dcIMY, Me.dcZMY})
        Me.dtChooseMetricYY.TableName = "dtChooseMetricYY"
        '
        'dcTypeMY
        '
        Me.dcTypeMY.ColumnName = "Type"
        '
        'dcDescMY
        '
        Me.dcDescMY.ColumnName = "Description"
        '
        'dcWLMY
        '
        Me.dcWLMY.Caption = "W/L"
        Me.dcWLMY.ColumnName = "WL"
        Me.dcWLMY.DataType = GetType(Double)
        '
        'dcDepthMY
        '
        Me.dcDepthMY.ColumnName = "Depth"
        Me.dcDepthMY.DataType = GetType(Double)
        '
        'dcIMY
        '
        Me.dcIMY.ColumnName = "I"
        Me.dcIMY.DataType = GetType(Double)
        '
        'dcZMY
        '
        Me.dcZMY.ColumnName = "Z"
        Me.dcZMY.DataType = GetType(Double)
        '
        'dtChooseInchXX
        '
        Me.dtChooseInchXX.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeInchX, Me.dcDescInchX, Me.dcWLInchX, Me.dcDepthInchX, Me.dcIInchX, Me.dcZInchX})
        Me.dtChooseInchXX.TableName = "dtChooseInchXX"
        '
        'dcTypeInchX
        '
        Me.dcTypeInchX.ColumnName = "Type"
        '
        'dcDescInchX
        '
        Me.dcDescInchX.ColumnName = "Description"
        '
        'dcWLInchX
        '
        Me.dcWLInchX.Caption = "W/L"
        Me.dcWLInchX.ColumnName = "WL"
        Me.dcWLInchX.DataType = GetType(Double)
        '
        'dcDepthInchX
        '
        Me.dcDepthInchX.ColumnName = "Depth"
        Me.dcDepthInchX.DataType = GetType(Double)
        '
        'dcIInchX
        '
        Me.dcIInchX.ColumnName = "I"
        Me.dcIInchX.DataType = GetType(Double)
        '
        'dcZInchX
        '
        Me.dcZInchX.ColumnName = "Z"
        Me.dcZInchX.DataType = GetType(Double)
        '
        'dtChooseInchYY
        '
        Me.dtChooseInchYY.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeInchY, Me.dcDescInchY, Me.dcWLInchY, Me.dcDepthInchY, Me.dcIInchY, Me.dcZInchY})
        Me.dtChooseInchYY.TableName = "dtChooseInchYY"
        '
        'dcTypeInchY
        '
        Me.dcTypeInchY.ColumnName = "Type"
        '
        'dcDescInchY
        '
        Me.dcDescInchY.ColumnName = "Description"
        '
        'dcWLInchY
        '
        Me.dcWLInchY.Caption = "W/L"
        Me.dcWLInchY.ColumnName = "WL"
        Me.dcWLInchY.DataType = GetType(Double)
        '
        'dcDepthInchY
        '
        Me.dcDepthInchY.ColumnName = "Depth"
        Me.dcDepthInchY.DataType = GetType(Double)
        '
        'dcIInchY
        '
        Me.dcIInchY.ColumnName = "I"
        Me.dcIInchY.DataType = GetType(Double)
        '
        'dcZInchY
        '
        Me.dcZInchY.ColumnName = "Z"
        Me.dcZInchY.DataType = GetType(Double)
        '
        'dsFindAShape
        '
        Me.dsFindAShape.DataSetName = "dsFindAShape"
        Me.dsFindAShape.Locale = New System.Globalization.CultureInfo("en-US")
        Me.dsFindAShape.Tables.AddRange(New System.Data.DataTable() {Me.dtFindMetricXX, Me.dtFindMetricYY, Me.dtFindInchXX, Me.dtFindInchYY})
        '
        'dtFindMetricYY
        '
        Me.dtFindMetricYY.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeFindMetricY, Me.dcDescFindMetricY, Me.dcWLFindMetricY, Me.dcDepthFindMetricY, Me.dcIFindMetricY, Me.dcZFindMetricY})
        Me.dtFindMetricYY.TableName = "dtFindMetricYY"
        '
        'dcTypeFindMetricY
        '
        Me.dcTypeFindMetricY.ColumnName = "Type"
        '
        'dcDescFindMetricY
        '
        Me.dcDescFindMetricY.ColumnName = "Description"
        '
        'dcWLFindMetricY
        '
        Me.dcWLFindMetricY.Caption = "W/L"
        Me.dcWLFindMetricY.ColumnName = "WL"
        Me.dcWLFindMetricY.DataType = GetType(Double)
        '
        'dcDepthFindMetricY
        '
        Me.dcDepthFindMetricY.ColumnName = "Depth"
        Me.dcDepthFindMetricY.DataType = GetType(Double)
        '
        'dcIFindMetricY
        '
        Me.dcIFindMetricY.ColumnName = "I"
        Me.dcIFindMetricY.DataType = GetType(Double)
        '
        'dcZFindMetricY
        '
        Me.dcZFindMetricY.ColumnName = "Z"
        Me.dcZFindMetricY.DataType = GetType(Double)
        '
        'dtFindInchXX
        '
        Me.dtFindInchXX.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeFindInchX, Me.dcDescFindInchX, Me.dcWLFindInchX, Me.dcDepthFindInchX, Me.dcIFindInchX, Me.dcZFindInchX})
        Me.dtFindInchXX.TableName = "dtFindInchXX"
        '
        'dcTypeFindInchX
        '
        Me.dcTypeFindInchX.ColumnName = "Type"
        '
        'dcDescFindInchX
        '
        Me.dcDescFindInchX.ColumnName = "Description"
        '
        'dcWLFindInchX
        '
        Me.dcWLFindInchX.Caption = "W/L"
        Me.dcWLFindInchX.ColumnName = "WL"
        Me.dcWLFindInchX.DataType = GetType(Double)
        '
        'dcDepthFindInchX
        '
        Me.dcDepthFindInchX.ColumnName = "Depth"
        Me.dcDepthFindInchX.DataType = GetType(Double)
        '
        'dcIFindInchX
        '
        Me.dcIFindInchX.ColumnName = "I"
        Me.dcIFindInchX.DataType = GetType(Double)
        '
        'dcZFindInchX
        '
        Me.dcZFindInchX.ColumnName = "Z"
        Me.dcZFindInchX.DataType = GetType(Double)
        '
        'dtFindInchYY
        '
        Me.dtFindInchYY.Columns.AddRange(New System.Data.DataColumn() {Me.dcTypeFindInchY, Me.dcDescFindInchY, Me.dcWLFindInchY, Me.dcDepthFindInchY, Me.dcIFindInchY, Me.dcZFindInchY})
        Me.dtFindInchYY.TableName = "dtFindInchYY"
        '
        'dcTypeFindInchY
        '
        Me.dcTypeFindInchY.ColumnName = "Type"
        '
        'dcDescFindInchY
        '
        Me.dcDescFindInchY.ColumnName = "Description"
        '
        'dcWLFindInchY
        '
        Me.dcWLFindInchY.Caption = "W/L"
        Me.dcWLFindInchY.ColumnName = "WL"
        Me.dcWLFindInchY.DataType = GetType(Double)
        '
        'dcDepthFindInchY
        '
        Me.dcDepthFindInchY.ColumnName = "Depth"
        Me.dcDepthFindInchY.DataType = GetType(Double)
        '
        'dcIFindInchY
        '
        Me.dcIFindInchY.ColumnName = "I"
        Me.dcIFindInchY.DataType = GetType(Double)
        '
        'dcZFindInchY
        '
        Me.dcZFindInchY.ColumnName = "Z"
        Me.dcZFindInchY.DataType = GetType(Double)
        '
        'pbAISC
        '
        Me.pbAISC.AccessibleDescription = "AISC Logo"
        Me.pbAISC.AccessibleName = "AISCLogo"
        Me.pbAISC.Image = CType(resources.GetObject("pbAISC.Image"), System.Drawing.Image)
        Me.pbAISC.Location = New System.Drawing.Point(544, 536)
        Me.pbAISC.Name = "pbAISC"
        Me.pbAISC.Size = New System.Drawing.Size(80, 80)
        Me.pbAISC.TabIndex = 49
        Me.pbAISC.TabStop = False
        '
        'laAISC
        '
        Me.laAISC.AccessibleDescription = "AISC Logo Trademark Statement"
        Me.laAISC.AccessibleName = "AISCLogoStatement"
        Me.laAISC.Location = New System.Drawing.Point(656, 592)
        Me.laAISC.Name = "laAISC"
        Me.laAISC.Size = New System.Drawing.Size(256, 24)
        Me.laAISC.TabIndex = 50
        Me.laAISC.Text = "The AISC logo is the trademark of AISC."
        '
        'laAISCTM
        '
        Me.laAISCTM.AccessibleDescription = "Trademark for AISC Logo"
        Me.laAISCTM.AccessibleName = "AISCTM"
        Me.laAISCTM.Location = New System.Drawing.Point(624, 536)
        Me.laAISCTM.Name = "laAISCTM"
        Me.laAISCTM.Size = New System.Drawing.Size(24, 16)
        Me.laAISCTM.TabIndex = 51
        Me.laAISCTM.Text = "TM"
        '
        'laAISCDatabase
        '
        Me.laAISCDatabase.AccessibleDescription = "AISC Database Version"
        Me.laAISCDatabase.AccessibleName = "AISCDatabase"
        Me.laAISCDatabase.Location = New System.Drawing.Point(656, 536)
        Me.laAISCDatabase.Name = "laAISCDatabase"
        Me.laAISCDatabase.Size = New System.Drawing.Size(288, 48)
        Me.laAISCDatabase.TabIndex = 52
        Me.laAISCDatabase.Text = "Data for Find-A-Shape and Choose-A-Shape are from the AISC Shapes Database, v. 3.0" & _
            "1."
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Documents and Settings\jdoe\My Documents\Visual Studio Projects\JalneRio\HRI" & _
            "Beams.chm"
        '
        'laEvaluationCopy
        '
        Me.laEvaluationCopy.Font = New System.Drawing.Font("Trebuchet MS", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laEvaluationCopy.ForeColor = System.Drawing.Color.Red
        Me.laEvaluationCopy.Location = New System.Drawing.Point(520, 496)
        Me.laEvaluationCopy.Name = "laEvaluationCopy"
        Me.laEvaluationCopy.Size = New System.Drawing.Size(400, 112)
        Me.laEvaluationCopy.TabIndex = 53
        Me.laEvaluationCopy.Text = "EVALUATION COPY"
        Me.laEvaluationCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AccessibleDescription = "Handi-Beams Main Form"
        Me.AccessibleName = "formMain"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(952, 641)
        Me.Controls.Add(Me.laEvaluationCopy)
        Me.Controls.Add(Me.laAISCDatabase)
        Me.Controls.Add(Me.laAISCTM)
        Me.Controls.Add(Me.laAISC)
        Me.Controls.Add(Me.pbAISC)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbResults)
        Me.Controls.Add(Me.tcDetermineShape)
        Me.Controls.Add(Me.laUnitsD)
        Me.Controls.Add(Me.laUnitsC)
        Me.Controls.Add(Me.laUnitsB)
        Me.Controls.Add(Me.laUnitsA)
        Me.Controls.Add(Me.laUnitsL)
        Me.Controls.Add(Me.laUnitsP)
        Me.Controls.Add(Me.laTitleP)
        Me.Controls.Add(Me.laTitled)
        Me.Controls.Add(Me.laTitleC)
        Me.Controls.Add(Me.laTitleb)
        Me.Controls.Add(Me.laTitlea)
        Me.Controls.Add(Me.laTitleL)
        Me.Controls.Add(Me.tbP)
        Me.Controls.Add(Me.tbL)
        Me.Controls.Add(Me.tbD)
        Me.Controls.Add(Me.tbC)
        Me.Controls.Add(Me.tbB)
        Me.Controls.Add(Me.tbA)
        Me.Controls.Add(Me.lbConfigs)
        Me.Controls.Add(Me.laImages)
        Me.Controls.Add(Me.laTitleLoading)
        Me.Controls.Add(Me.laTitleSupport)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me, "")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.menuMain
        Me.Name = "frmMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Handi-Beams v4.0"
        Me.tcDetermineShape.ResumeLayout(False)
        Me.tpFindAShape.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvFind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFindMetricXX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpChooseAShape.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvChoose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpUserDefinedShape.ResumeLayout(False)
        Me.tpIZ.ResumeLayout(False)
        Me.gbResults.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dsChooseAShape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtChooseMetricXX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtChooseMetricYY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtChooseInchXX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtChooseInchYY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsFindAShape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFindMetricYY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFindInchXX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFindInchYY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
