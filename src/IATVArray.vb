' Declares the COM contract for an array-valued variable whose accessors read and write elements
' by index, with the numbered variants adding data set and stream arguments. Most value accessors
' come in Object, string, text and pure-SI forms, and some also take a unit-of-measure string.
' Element and stream flags, Excel cell output and attached controls go through this same
' interface. Changing it affects every implementing class and every COM client at once.
Imports System.Runtime.InteropServices
Imports ATVINTERFACESLib.ATVConst

#Region " IATVArray "

''' <summary>
''' The fixed Guid and dual interface type let COM clients bind either late through IDispatch or
''' early through the vtable. Early binding depends on member order, so inserting, removing or
''' reordering members breaks compiled clients unless the Guid changes. DefaultMember makes Param
''' the default member that late-bound callers reach.
''' </summary>
<ComVisible(True)> _
<Guid("EC0847D8-206B-4395-A487-55CAE6FEA139")> <InterfaceType(ComInterfaceType.InterfaceIsDual)> _
<System.Reflection.DefaultMember("Param")> _
Public Interface IATVArray
    ''' <summary>
    ''' SetAliasing takes a flag and a count together, so a caller states whether aliasing applies
    ''' and how many aliases it uses in one call.
    ''' </summary>
    Sub SetAliasing(ByVal YesOrNo As Boolean, ByVal NoOfAliases As Integer)
    Property SizePerSet() As Short
    Property CurrentSet() As Short
    Property Sets() As Short
    ReadOnly Property Parent() As Object
    ReadOnly Property IsComplete() As Boolean
    ReadOnly Property PQOrListType() As String
    ''' <summary>
    ''' Param is the default member, so a late-bound call on the object with no member name reaches
    ''' it, and an omitted Index means 1.
    ''' </summary>
    Property Param(Optional ByVal Index As Short = 1) As Integer
    Property NodeIndex() As Short
    Property HelpID() As Short
    Property ShowInOptPath() As Boolean
    Property App() As IATVApp
    Property Scalar() As IATVScalar
    Property Control() As Object
    Property Enabled() As Boolean
    Property Status() As Short
    ReadOnly Property GvalUom() As Integer
    Property Required() As Boolean
    ''' <summary>
    ''' Defaults differ between the forms: an omitted Index is 1 in Values3 and Values2 but 0 in
    ''' Values, and DataSet and Stream default to 0. VB compiles optional defaults into each call
    ''' site, so changing a default here leaves already compiled callers using the old value.
    ''' </summary>
    Property Values3(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal UomString As String = "", Optional ByVal Stream As Short = 0) As Object
    Property Values2(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal UomString As String = "") As Object
    ''' <summary>
    ''' An empty UomString is the default, so a caller that omits it passes no unit string.
    ''' </summary>
    Property Values(Optional ByVal Index As Short = 0, Optional ByVal UomString As String = "") As Object
    Property szValues3(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As String
    Property szValues2(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0) As String
    Property szValues(Optional ByVal Index As Short = 0) As String
    Property Text3(Optional ByVal Index As Short = 0, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As String
    Property Text2(Optional ByVal Index As Short = 0, Optional ByVal DataSet As Short = 0) As String
    Property Text(Optional ByVal Index As Short = 0) As String
    Property VName() As String
    ReadOnly Property Name() As String
    Property VType() As String
    Property Category() As Short
    ''' <summary>
    ''' Uom0 is write-only, while Uom below can be both read and assigned.
    ''' </summary>
    WriteOnly Property Uom0() As String
    Property Uom() As String
    Property ArrayType() As String
    ''' <summary>
    ''' The PureSI members take no UomString argument, unlike Values and Values2, so callers cannot
    ''' choose a unit through them.
    ''' </summary>
    Property szValuesPureSI(Optional ByVal Index As Short = 0) As String
    Property szValues3PureSI(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As String
    Property szValues2PureSI(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0) As String
    Property ValuesPureSI(Optional ByVal Index As Short = 0) As Object
    Property Values2PureSI(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0) As Object
    Property szInputsPureSI(Optional ByVal Index As Short = 0) As String
    Property Source(Optional ByVal Index As Short = 0) As ATVDataSource
    Property Source2(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0) As ATVDataSource
    Property Source3(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As ATVDataSource
    ReadOnly Property ActualSetsPerStream() As Short
    Property SetsPerStream() As Short
    Property CurrentStream() As Short
    Property Streams() As Short
    Property RequiredElement(ByVal iElement As Short) As Boolean
    Property EnabledElement(ByVal iElement As Short) As Boolean
    Property StatusElement(ByVal iElement As Short) As Short
    Property StreamNodeIndex(ByVal Stream As Short) As Short
    Property EnabledStream(ByVal iStream As Short) As Boolean
    Property StatusStream(ByVal iStream As Short) As Short
    Property EngineStatus(Optional ByVal Index As Short = 0) As ATVEngineStatus
    ''' <summary>
    ''' Alias is a VB keyword, so the member carries the _Renamed suffix, and COM clients see that
    ''' name too.
    ''' </summary>
    Property Alias_Renamed() As String
    Property ErrorElement(ByVal iElement As Short) As Boolean
    Property ErrorElement3(ByVal iElement As Short, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As Boolean
    Property ErrorElement2(ByVal iElement As Short, Optional ByVal DataSet As Short = 0) As Boolean
    Property WarningElement(ByVal iElement As Short) As Boolean
    Property WarningElement2(ByVal iElement As Short, Optional ByVal DataSet As Short = 0) As Boolean
    Property Plot() As Boolean
    Property PlotLegend() As String
    Property EnabledElement2(ByVal iElement As Short) As Boolean
    Property Properties() As Boolean
    ReadOnly Property VTypes(Optional ByVal nDataSet As Short = 0) As String
    Property EnabledElement3(ByVal iElement As Short, Optional ByVal sDataSet As Short = 0) As Boolean
    Property EnabledElement4(ByVal iElement As Short, Optional ByVal sDataSet As Short = 0, Optional ByVal sStream As Short = 0) As Boolean
    Property Values3PureSI(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As Object
    Function IsElementEmpty(Optional ByVal Index As Short = 1) As Boolean
    Function IsElementEmpty3(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0, Optional ByVal Stream As Short = 0) As Boolean
    Sub AddControl(ByVal MyControl As Object)
    Sub RemoveControl(ByVal MyControl As Object)
    Function GetFieldStatus(Optional ByVal UpdateStatus As Boolean = False) As Short
    Sub EnableControl(ByVal vData As Boolean)
    Function GetField(ByVal Index As Integer) As Object
    Sub SetStatus(ByVal New_V As Short)
    ''' <summary>
    ''' Dat is typed Object with an empty-string default, and Reset_Renamed defaults to True, so
    ''' SetSize(n) with no other arguments passes both defaults.
    ''' </summary>
    Sub SetSize(ByVal Size As Short, Optional ByVal Dat As Object = "", Optional ByVal Reset_Renamed As Boolean = True)
    Function GetSize() As Short
    Sub SetField(ByVal Dat As String, Optional ByVal Index As Short = 1)
    ''' <summary>
    ''' Both parameters are ByRef, so an implementation may overwrite the caller's variables. When
    ''' Index is omitted, a temporary holding 1 is passed instead.
    ''' </summary>
    Sub SetValue(ByRef vData As String, Optional ByRef Index As Short = 1)
    Sub Insert(ByVal Dat As Object, Optional ByVal Index As Short = 0)
    Sub Remove(Optional ByVal Index As Short = 0, Optional ByVal nDataSet As Short = 0)
    ''' <summary>
    ''' With no arguments Clear passes ZeroSize True and Preserve False, and a caller must pass
    ''' ZeroSize False to ask for the size to be kept.
    ''' </summary>
    Sub Clear(Optional ByVal ZeroSize As Boolean = True, Optional ByVal Preserve As Boolean = False)
    Function TrimMe2(Optional ByVal Index As Short = 1, Optional ByVal DataSet As Short = 0) As String
    Function TrimMe(Optional ByRef Index As Short = 1) As String
    Function GetElement(ByVal Element As Short) As IATVScalar
    Sub SwitchStreams(ByVal Stream1 As Integer, ByVal Stream2 As Integer, ByVal ArrayDims As Integer)
    Sub ConvertUom(ByVal UomIn As String)
    Function IsEmpty() As Boolean
    Function GetNonEmptySize() As Short
    Function GetValidSize(Optional ByRef DataSet As Short = 0) As Short
    Sub AddToExcelCells(ByRef xlCell As Object, ByRef DisplayType As Short, ByRef Element As Short)
    Sub AddToExcelCellsGear(ByVal sheetID As String, ByRef xlCell As Object, ByRef DisplayType As Short, ByRef Element As Short, Optional ByVal elemStart As Integer = 0, Optional ByVal elemEnd As Integer = 0, Optional ByVal compositeUnitComment As String = "")
    Sub AddToExcelCellsGearEx(ByVal sheetID As String, ByRef xlCell As Object, ByRef DisplayType As Short, ByRef Element As Short, Optional ByVal elemStart As Integer = 0, Optional ByVal elemEnd As Integer = 0, Optional ByVal compositeUnitComment As String = "", Optional ByVal showValue As Boolean = True)
    Sub RemoveRange(ByRef sKey As String)
    Sub RemoveRangeGear(ByRef sKey As String)
    Sub ClearExcel()
    Sub RefreshExcel(Optional ByRef nIndex As Short = 0)
    Sub RefreshExcelGear(Optional ByRef nIndex As Short = 0)
    Sub RefreshExcelGearEx(Optional ByRef nIndex As Short = 0)
    ''' <summary>
    ''' List(Of String) is a generic type that COM cannot expose, so this member is hidden from COM
    ''' and only .NET callers can use it.
    ''' </summary>
    <ComVisible(False)> _
    Function GetValueByComment(ByVal nType As Integer, ByVal elem As Integer, ByVal elemStart As Integer, ByVal elemEnd As Integer) As List(Of String)
    ''' <summary>
    ''' iStart and iEnd are ByRef, so an implementation can return a range through them in addition
    ''' to the Short result.
    ''' </summary>
    Function GetNonEmptyStreamSize(ByRef iStart As Short, ByRef iEnd As Short) As Short
    Function GetNonEmptyStreamSize2(ByVal iStream As Integer) As Integer
    Sub ClearStream(ByRef iStream As Short, Optional ByVal ZeroSize As Boolean = True)
    Sub ClearSet(ByRef iSet As Short, Optional ByVal ZeroSize As Boolean = True)
    Sub CheckStatusElement(ByRef iElement As Short)
    Function GetFieldStatusElement(ByRef iElement As Short) As Short
    Function GetValidStreamSetSize(Optional ByRef DataStream As Short = 0, Optional ByRef DataSet As Short = 0) As Short
    Sub CheckStatusStream(ByRef iStream As Short)
    Function ClearControlElement(ByRef iElement As Short) As Object
    Sub EnabledDataset(ByRef iSet As Short, ByVal vData As Boolean)
    Function GetLastNonEmptyIndexForStream(ByVal iStart As Short, ByVal iEnd As Short) As Short
    Function GetFieldStatusDataSet(Optional ByVal UpdateStatus As Boolean = False) As Short
    ''' <summary>
    ''' Index and DataSet are required here, unlike Insert, and InitVal is an Object with an
    ''' empty-string default.
    ''' </summary>
    Sub Insert2(ByVal Dat As Object, ByVal Index As Short, ByVal DataSet As Short, Optional ByVal ChangeMovedSource As Boolean = False, Optional ByVal InitVal As Object = "")
    Sub Remove2(Optional ByVal Index As Short = 0, Optional ByVal nDataSet As Short = 0, Optional ByVal lastEnabled As Boolean = True, Optional ByVal ChangeMovedSource As Boolean = False)
    Sub ShiftSetsLeft(ByVal setNum As Short, ByVal Stream As Short)
    Sub SetTrim(ByVal trim As Boolean)
End Interface
#End Region
