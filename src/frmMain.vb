' Holds the state of the main window form: a block of Public Double fields, a two-dimensional
' String array and an Integer count that any code holding the form can read or change, plus Friend
' WithEvents references to the form's menus, labels, text boxes, grids, image lists and ADO.NET
' data objects. The Double fields start at 0.0, the array starts as Nothing and the count starts
' at 0, so any calculation that reads them has to run after they are assigned. The data fields
' name two DataSets, eight DataTables split by Metric or Inch and by XX or YY, six DataColumn
' references per table, two DataViews and two DataGrids that can show them.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Member variables
    Public PI As Double
    ''' <summary>
    ''' A Public Double like the others in this block; until some code assigns it, it reads as 0.0,
    ''' and it can be changed from outside the form because it is Public.
    ''' </summary>
    Public MOE As Double

    ''' <summary>
    ''' No bounds are given, so the array is Nothing until it is allocated with ReDim or assigned;
    ''' indexing it before that throws NullReferenceException. Once it exists, ReDim Preserve can
    ''' only resize its last dimension, so growing the first dimension while keeping contents means
    ''' copying into a new array.
    ''' </summary>
    Public AISC As String(,)
    ''' <summary>
    ''' An Integer that starts at 0. Nothing in these declarations ties it to the bounds of AISC, so
    ''' any code that uses it as a count for that array has to keep the two in step itself.
    ''' </summary>
    Public intTotalRows As Integer
    ''' <summary>
    ''' Double arithmetic on these fields does not throw on division by zero: a nonzero value
    ''' divided by an unassigned 0.0 gives Infinity, and 0.0 / 0.0 gives NaN. Either value then
    ''' spreads silently through later results and text boxes.
    ''' </summary>
    Public P As Double
    Public Z As Double
    Public I As Double
    Public l As Double
    Public sa As Double
    Public ya As Double
    ''' <summary>
    ''' These four single-letter Doubles and the four after them share their first letters with text
    ''' boxes tbA through tbX. Nothing in the declarations links a field to a box, so each value has
    ''' to be copied across explicitly.
    ''' </summary>
    Public a As Double
    Public b As Double
    Public c As Double
    Public d As Double
    Public u As Double
    Public v As Double
    Public w As Double
    Public x As Double
    Public sm As Double
    Public ym As Double
    ''' <summary>
    ''' The text boxes tbIMin and tbZMin hold strings. A value must be converted before it is stored
    ''' in these Doubles, explicitly with CDbl or Double.Parse, or implicitly under Option Strict
    ''' Off. A non-numeric string makes CDbl throw InvalidCastException.
    ''' </summary>
    Public Imin As Double
    Public Zmin As Double
    Public yx As Double
    Public yu As Double
    Public yv As Double
    Public yw As Double
    Public sx As Double
    Public su As Double
    Public sv As Double
    Public sw As Double
    ''' <summary>
    ''' A product with any of these three factors while it is still unassigned is 0.0, and a
    ''' quotient by one gives Infinity or NaN. Either way an uninitialized factor shows up as a
    ''' wrong number rather than an error.
    ''' </summary>
    Public iFactor As Double
    Public zFactor As Double
    Public MOEFactor As Double


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' A DataGridTextBoxColumn draws a column only after it is added to a DataGridTableStyle's
    ''' GridColumnStyles, and only when its MappingName equals a column's ColumnName in the bound
    ''' table. If the name matches nothing, that column style is ignored.
    ''' </summary>
    Friend WithEvents DataGridTextBoxColumn8 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn7 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' A DataGridTableStyle is applied by a DataGrid only when its MappingName equals the bound
    ''' list's name, for a DataTable its TableName. If no style matches, the grid falls back to
    ''' showing every column with default formatting.
    ''' </summary>
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents laTitleAtw As System.Windows.Forms.Label
    Friend WithEvents laTitleAtv As System.Windows.Forms.Label
    Friend WithEvents laTitleDeflections As System.Windows.Forms.Label
    Friend WithEvents laTitleStresses As System.Windows.Forms.Label
    Friend WithEvents laTitleMax As System.Windows.Forms.Label
    Friend WithEvents laTitleAt As System.Windows.Forms.Label
    Friend WithEvents laTitleAtx As System.Windows.Forms.Label
    Friend WithEvents laTitleAtu As System.Windows.Forms.Label
    Friend WithEvents laTitleActualZ As System.Windows.Forms.Label
    Friend WithEvents laTitleu As System.Windows.Forms.Label
    Friend WithEvents laTitlev As System.Windows.Forms.Label
    Friend WithEvents laTitlew As System.Windows.Forms.Label
    Friend WithEvents laTitlex As System.Windows.Forms.Label
    Friend WithEvents laTitleShapeFilter As System.Windows.Forms.Label
    Friend WithEvents laTitleRotation As System.Windows.Forms.Label
    Friend WithEvents laTitleUnits As System.Windows.Forms.Label
    Friend WithEvents laTitleActualI As System.Windows.Forms.Label
    Friend WithEvents laTitleExactI As System.Windows.Forms.Label
    Friend WithEvents laTitleExactZ As System.Windows.Forms.Label
    Friend WithEvents laTitleMinI As System.Windows.Forms.Label
    Friend WithEvents laTitleMinZ As System.Windows.Forms.Label
    Friend WithEvents laTitleP As System.Windows.Forms.Label
    Friend WithEvents laTitled As System.Windows.Forms.Label
    Friend WithEvents laTitleb As System.Windows.Forms.Label
    Friend WithEvents laTitleC As System.Windows.Forms.Label
    Friend WithEvents laTitlea As System.Windows.Forms.Label
    Friend WithEvents laTitleL As System.Windows.Forms.Label
    Friend WithEvents laTitleLoading As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring menu items WithEvents lets a Sub with a Handles clause, such as Handles
    ''' MenuItem1.Click, be wired automatically. Assigning a new object to the field moves those
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents laTitleSupport As System.Windows.Forms.Label
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents laTitleMOE As System.Windows.Forms.Label
    Friend WithEvents laTitleMaterial As System.Windows.Forms.Label
    Friend WithEvents menuItemHelpContents As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A HelpProvider supplies help per control through SetHelpString, SetHelpKeyword and
    ''' HelpNamespace. F1 on a control shows help only if this provider holds an entry for it.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents laShapeFilter As System.Windows.Forms.Label
    ''' <summary>
    ''' A MenuItem's Checked and RadioCheck flags are independent per item. Selecting one shape
    ''' filter item does not uncheck the others, so keeping a single filter marked needs code that
    ''' clears its siblings.
    ''' </summary>
    Friend WithEvents menuItemShapePIPE As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeHSS As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShape2L As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeST As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeMT As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeWT As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeL As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeMC As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeC As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeHP As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeS As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeM As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeW As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The material items behave like the shape filter items: each is a separate MenuItem with its
    ''' own Click event and Checked flag. Choosing one leaves the others' state unchanged unless
    ''' code resets them.
    ''' </summary>
    Friend WithEvents matBerylliumCopper As System.Windows.Forms.MenuItem
    Friend WithEvents matBronze As System.Windows.Forms.MenuItem
    Friend WithEvents matGlass As System.Windows.Forms.MenuItem
    Friend WithEvents matMagnesium As System.Windows.Forms.MenuItem
    Friend WithEvents matTitanium As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeAll As System.Windows.Forms.MenuItem
    Friend WithEvents matTungsten As System.Windows.Forms.MenuItem
    Friend WithEvents matDouglasFir As System.Windows.Forms.MenuItem
    Friend WithEvents matHemlock As System.Windows.Forms.MenuItem
    Friend WithEvents matPineNorway As System.Windows.Forms.MenuItem
    Friend WithEvents matPineSouthern As System.Windows.Forms.MenuItem
    Friend WithEvents matRedwood As System.Windows.Forms.MenuItem
    Friend WithEvents matUserDefined As System.Windows.Forms.MenuItem
    Friend WithEvents matAluminumWrought As System.Windows.Forms.MenuItem
    Friend WithEvents laEvaluationCopy As System.Windows.Forms.Label
    Friend WithEvents menuItemRegistration As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu appears only after it is assigned to the form's Menu property. Items reach it
    ''' through its MenuItems collection, not through these field declarations.
    ''' </summary>
    Friend WithEvents menuMain As System.Windows.Forms.MainMenu
    Friend WithEvents menuItemMetric As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShapeFilter As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInch As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFile As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemExit As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemOptions As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemUnits As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemYoung As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' One ToolTip component serves any number of controls, with the text for each set by
    ''' SetToolTip on that control. Clearing a tip means calling SetToolTip with an empty value.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents laMaterial As System.Windows.Forms.Label
    Friend WithEvents laYoung As System.Windows.Forms.Label
    Friend WithEvents matAluminum As System.Windows.Forms.MenuItem
    Friend WithEvents matBrass As System.Windows.Forms.MenuItem
    Friend WithEvents matCopper As System.Windows.Forms.MenuItem
    Friend WithEvents tbZMin As System.Windows.Forms.TextBox
    Friend WithEvents matIron As System.Windows.Forms.MenuItem
    Friend WithEvents matNickel As System.Windows.Forms.MenuItem
    Friend WithEvents matSteel As System.Windows.Forms.MenuItem
    Friend WithEvents laUOMYoung As System.Windows.Forms.Label
    Friend WithEvents laImages As System.Windows.Forms.Label
    ''' <summary>
    ''' A standard ListBox does not draw images on its own. Pictures from an ImageList show in
    ''' lbConfigs or lbCustomShapes only when the box uses an owner-draw DrawMode and a DrawItem
    ''' handler paints them.
    ''' </summary>
    Friend WithEvents ilConfigs As System.Windows.Forms.ImageList
    Friend WithEvents lbConfigs As System.Windows.Forms.ListBox
    Friend WithEvents menuItemHelp As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents tbA As System.Windows.Forms.TextBox
    Friend WithEvents tbB As System.Windows.Forms.TextBox
    Friend WithEvents tbC As System.Windows.Forms.TextBox
    Friend WithEvents tbIMin As System.Windows.Forms.TextBox
    Friend WithEvents tbD As System.Windows.Forms.TextBox
    Friend WithEvents tbL As System.Windows.Forms.TextBox
    Friend WithEvents tbP As System.Windows.Forms.TextBox
    Friend WithEvents tbX As System.Windows.Forms.TextBox
    Friend WithEvents tbW As System.Windows.Forms.TextBox
    Friend WithEvents tbV As System.Windows.Forms.TextBox
    Friend WithEvents tbU As System.Windows.Forms.TextBox
    Friend WithEvents laUnitsP As System.Windows.Forms.Label
    Friend WithEvents laUnitsL As System.Windows.Forms.Label
    Friend WithEvents laUnitsB As System.Windows.Forms.Label
    Friend WithEvents laUnitsA As System.Windows.Forms.Label
    Friend WithEvents laUnitsC As System.Windows.Forms.Label
    Friend WithEvents tbZActual As System.Windows.Forms.TextBox
    Friend WithEvents laUnitsD As System.Windows.Forms.Label
    Friend WithEvents laUnitsX As System.Windows.Forms.Label
    Friend WithEvents laUnitsW As System.Windows.Forms.Label
    Friend WithEvents laUnitsV As System.Windows.Forms.Label
    Friend WithEvents laUnitsU As System.Windows.Forms.Label
    ''' <summary>
    ''' The TabControl reports the visible page through SelectedTab and SelectedIndex and raises
    ''' SelectedIndexChanged when the user switches. Code that depends on which shape page is active
    ''' can read those members.
    ''' </summary>
    Friend WithEvents tcDetermineShape As System.Windows.Forms.TabControl
    Friend WithEvents tpFindAShape As System.Windows.Forms.TabPage
    Friend WithEvents tpChooseAShape As System.Windows.Forms.TabPage
    Friend WithEvents tbAllowStress As System.Windows.Forms.TextBox
    Friend WithEvents tbAllowDeflection As System.Windows.Forms.TextBox
    Friend WithEvents laAllowStress As System.Windows.Forms.Label
    Friend WithEvents laAllowDeflection As System.Windows.Forms.Label
    Friend WithEvents tbIActual As System.Windows.Forms.TextBox
    Friend WithEvents tpUserDefinedShape As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A CheckBox exposes Checked and raises CheckedChanged on every toggle, including toggles made
    ''' from code. A handler that also sets Checked can re-enter itself.
    ''' </summary>
    Friend WithEvents cbAllowDeflection As System.Windows.Forms.CheckBox
    Friend WithEvents tpIZ As System.Windows.Forms.TabPage
    Friend WithEvents tbExactI As System.Windows.Forms.TextBox
    Friend WithEvents tbExactZ As System.Windows.Forms.TextBox
    Friend WithEvents laExactI As System.Windows.Forms.Label
    Friend WithEvents laExactZ As System.Windows.Forms.Label
    Friend WithEvents lbCustomShapes As System.Windows.Forms.ListBox
    Friend WithEvents tbDim1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDim2 As System.Windows.Forms.TextBox
    Friend WithEvents tbDim4 As System.Windows.Forms.TextBox
    Friend WithEvents tbDim3 As System.Windows.Forms.TextBox
    Friend WithEvents laUOMZActual As System.Windows.Forms.Label
    Friend WithEvents laDim1 As System.Windows.Forms.Label
    Friend WithEvents laDim2 As System.Windows.Forms.Label
    Friend WithEvents laDim4 As System.Windows.Forms.Label
    Friend WithEvents laDim3 As System.Windows.Forms.Label
    Friend WithEvents laUOMDim4 As System.Windows.Forms.Label
    Friend WithEvents laUOMDim3 As System.Windows.Forms.Label
    Friend WithEvents laUOMDim2 As System.Windows.Forms.Label
    Friend WithEvents laUOMDim1 As System.Windows.Forms.Label
    Friend WithEvents ilCustomShapes As System.Windows.Forms.ImageList
    Friend WithEvents laImagesCustom As System.Windows.Forms.Label
    Friend WithEvents gbResults As System.Windows.Forms.GroupBox
    Friend WithEvents laUOMStress As System.Windows.Forms.Label
    Friend WithEvents laUOMIActual As System.Windows.Forms.Label
    Friend WithEvents laUOMDeflection As System.Windows.Forms.Label
    ''' <summary>
    ''' The legacy DataGrid binds through DataSource and DataMember, or SetDataBinding. When
    ''' DataSource is a DataSet, DataMember picks the table, and that table's name is what
    ''' DataGridTableStyle.MappingName is matched against.
    ''' </summary>
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents laUOM As System.Windows.Forms.Label
    Friend WithEvents menuItemOrient As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemXX As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemYY As System.Windows.Forms.MenuItem
    Friend WithEvents laAxis As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Table names must be unique within one DataSet, so Metric and Inch tables, and XX and YY
    ''' tables, need distinct TableName values to coexist here.
    ''' </summary>
    Friend WithEvents dsChooseAShape As System.Data.DataSet
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents cbAllowStress As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' A DataColumn can belong to only one DataTable; adding it to a second table throws
    ''' ArgumentException. That is why each of these tables carries its own set of six column
    ''' objects instead of sharing one set.
    ''' </summary>
    Friend WithEvents dtChooseMetricXX As System.Data.DataTable
    Friend WithEvents dcTypeMX As System.Data.DataColumn
    Friend WithEvents dcDescMX As System.Data.DataColumn
    Friend WithEvents dcWLMX As System.Data.DataColumn
    Friend WithEvents dcDepthMX As System.Data.DataColumn
    Friend WithEvents dcIMX As System.Data.DataColumn
    Friend WithEvents dcZMX As System.Data.DataColumn
    Friend WithEvents dtChooseMetricYY As System.Data.DataTable
    Friend WithEvents dcTypeMY As System.Data.DataColumn
    Friend WithEvents dcDescMY As System.Data.DataColumn
    Friend WithEvents dcWLMY As System.Data.DataColumn
    Friend WithEvents dcDepthMY As System.Data.DataColumn
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dcIMY As System.Data.DataColumn
    Friend WithEvents dcZMY As System.Data.DataColumn
    Friend WithEvents dtChooseInchXX As System.Data.DataTable
    Friend WithEvents dcTypeInchX As System.Data.DataColumn
    Friend WithEvents dcDescInchX As System.Data.DataColumn
    Friend WithEvents dcWLInchX As System.Data.DataColumn
    Friend WithEvents dcDepthInchX As System.Data.DataColumn
    Friend WithEvents dcIInchX As System.Data.DataColumn
    Friend WithEvents dcZInchX As System.Data.DataColumn
    Friend WithEvents dtChooseInchYY As System.Data.DataTable
    Friend WithEvents dcTypeInchY As System.Data.DataColumn
    Friend WithEvents dcDescInchY As System.Data.DataColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dcWLInchY As System.Data.DataColumn
    Friend WithEvents dcDepthInchY As System.Data.DataColumn
    Friend WithEvents dcIInchY As System.Data.DataColumn
    Friend WithEvents dcZInchY As System.Data.DataColumn
    ''' <summary>
    ''' A DataView shows one table's rows through RowFilter and Sort without changing the table.
    ''' Rows hidden by a filter stay in the table, and the filter expression must use the columns'
    ''' ColumnName values.
    ''' </summary>
    Friend WithEvents dvChoose As System.Data.DataView
    Friend WithEvents dvFind As System.Data.DataView
    ''' <summary>
    ''' This DataSet holds its own four Metric/Inch by XX/YY table fields, parallel to those of
    ''' dsChooseAShape. Because columns cannot be shared between tables, the six column references
    ''' per table are repeated here as well.
    ''' </summary>
    Friend WithEvents dsFindAShape As System.Data.DataSet
    Friend WithEvents dtFindMetricXX As System.Data.DataTable
    Friend WithEvents dcTypeFindMetricX As System.Data.DataColumn
    Friend WithEvents dcDescFindMetricX As System.Data.DataColumn
    Friend WithEvents dcWLFindMetricX As System.Data.DataColumn
    Friend WithEvents dcDepthFindMetricX As System.Data.DataColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dcIFindMetricX As System.Data.DataColumn
    Friend WithEvents dcZFindMetricX As System.Data.DataColumn
    Friend WithEvents dtFindMetricYY As System.Data.DataTable
    Friend WithEvents dcTypeFindMetricY As System.Data.DataColumn
    Friend WithEvents dcDescFindMetricY As System.Data.DataColumn
    Friend WithEvents dcWLFindMetricY As System.Data.DataColumn
    Friend WithEvents dcDepthFindMetricY As System.Data.DataColumn
    Friend WithEvents DataGridTextBoxColumn9 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dcIFindMetricY As System.Data.DataColumn
    Friend WithEvents dcZFindMetricY As System.Data.DataColumn
    Friend WithEvents dtFindInchXX As System.Data.DataTable
    Friend WithEvents dcTypeFindInchX As System.Data.DataColumn
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dcDescFindInchX As System.Data.DataColumn
    Friend WithEvents dcWLFindInchX As System.Data.DataColumn
    Friend WithEvents dcDepthFindInchX As System.Data.DataColumn
    Friend WithEvents dcIFindInchX As System.Data.DataColumn
    Friend WithEvents dcZFindInchX As System.Data.DataColumn
    Friend WithEvents dtFindInchYY As System.Data.DataTable
    Friend WithEvents dcTypeFindInchY As System.Data.DataColumn
    Friend WithEvents dcDescFindInchY As System.Data.DataColumn
    Friend WithEvents dcWLFindInchY As System.Data.DataColumn
    Friend WithEvents dcDepthFindInchY As System.Data.DataColumn
    Friend WithEvents dcIFindInchY As System.Data.DataColumn
    Friend WithEvents dcZFindInchY As System.Data.DataColumn
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    ''' <summary>
    ''' A PictureBox shows whatever Image is assigned. An image loaded from a stream or file keeps
    ''' that source tied to the Image object until the Image is disposed.
    ''' </summary>
    Friend WithEvents pbAISC As System.Windows.Forms.PictureBox
    Friend WithEvents laAISC As System.Windows.Forms.Label
    Friend WithEvents laAISCTM As System.Windows.Forms.Label
    Friend WithEvents laAISCDatabase As System.Windows.Forms.Label
    Friend WithEvents laUOMIMin As System.Windows.Forms.Label
    Friend WithEvents laUOMZMin As System.Windows.Forms.Label
    ''' <summary>
    ''' Numbers shown in these text boxes are strings. Converting a Double with ToString uses the
    ''' current culture's decimal separator, so the same value can display as 1.5 or 1,5 depending
    ''' on the machine.
    ''' </summary>
    Friend WithEvents tbSX As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tbSU As System.Windows.Forms.TextBox
    Friend WithEvents tbSW As System.Windows.Forms.TextBox
    Friend WithEvents tbSV As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tbSMax As System.Windows.Forms.TextBox
    Friend WithEvents tbYMax As System.Windows.Forms.TextBox
    Friend WithEvents tbYW As System.Windows.Forms.TextBox
    Friend WithEvents tbYV As System.Windows.Forms.TextBox
    Friend WithEvents tbYU As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These result boxes end the control list. Reading a displayed value back as a number
    ''' re-parses text in the current culture and loses any digits that formatting dropped, so
    ''' calculations should reuse the Double fields rather than the box text.
    ''' </summary>
    Friend WithEvents tbYX As System.Windows.Forms.TextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

End Class
