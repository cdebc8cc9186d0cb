Imports System.Runtime.InteropServices
Imports ATVINTERFACESLib.ATVConst

#Region " IATVScalar "
''' <summary>
''' As with IATVArray, the Guid and the member order define the dual COM contract, so members should
''' only be appended. Param is the default member for late-bound callers.
''' </summary>
<ComVisible(True)> _
<Guid("10414303-C8D9-4C2F-B072-87DCD3AFC02E"), _
 InterfaceType(ComInterfaceType.InterfaceIsDual)> _
<System.Reflection.DefaultMember("Param")> _
Public Interface IATVScalar

    ReadOnly Property Parent() As Object

    ReadOnly Property IsComplete() As Boolean

    ReadOnly Property PQOrListType() As String

    ''' <summary>
    ''' An omitted Index is 1. Because Param is the default member, a late-bound obj(n) reaches
    ''' Param(n).
    ''' </summary>
    Property Param(Optional ByVal Index As Short = 1) As Integer

    Property HelpID() As Short

    Property NodeIndex() As Short

    ''' <summary>
    ''' Gets or Sets the status of this IATVScalar
    ''' </summary>
    ''' <remarks>The allowed values are found in FAffVariableStatus</remarks>
    Property Status() As Short

    ''' <summary>
    ''' Get or Set the IATVValue for this scalar 
    ''' </summary>
    ''' <remarks>Used when one needs to pass values in SI base unit.</remarks>
    Property szValuePureSI() As String

    ''' <summary>
    ''' will return the number (single value) in the UOMString specified.
    ''' </summary>
    ''' <value>return in value specified.</value>
    ''' <returns>the single value number in the User specified Uom string.</returns>
    Property Value(Optional ByVal UomString As String = "") As Object

    ''' <summary>
    ''' This represents the IATVScalar value as a string and in it's cuurent Uom.
    ''' </summary>
    Property szValue() As String

    ReadOnly Property GvalUom() As Integer

    ''' <summary>
    ''' If Control parameter is passed as a parameter the IATVScalar is associated with a user inerface control.
    '''If the control parameter is omitted or is 0 the existing 
    '''associated control(if any) is returned.
    ''' </summary>
    ''' <value>Control in which one wants to embed 
    ''' <see cref="IATVScalar">IATVScalar</see> properties</value>
    ''' <remarks>This should only be called by the application that created the IATVScalar</remarks>
    Property Control() As Object

    Property App() As IATVApp

    ''' <summary>
    ''' Get or Set the IATVValue for this scalar
    ''' </summary>
    ''' <remarks>Allows the user to set and get values in SI base unit.</remarks>
    Property ValuePureSI() As Object

    ''' <summary>
    ''' The type of IATVScalar User, Default, Input, Output, Active ...
    ''' </summary>
    ''' <remarks>When originally created this is set to AFFUserData.  Later in code you must change this to one of:
    ''' <p>([ATVUserDataType] ATVUserDataType.UserInput, 
    ''' ATVUserDataType.UserDefault 
    ''' ATVUserDataType.UserOutput, ATVUserDataType.Active)</p></remarks>
    Property VType() As String

    ''' <summary>
    ''' The category of the IATVScalar
    ''' </summary>
    ''' <remarks>One and Only One of the following, in a Pressure Scalar 
    ''' <p>(ATVScalarCategory.Output, ATVScalarCategory.Input, ATVScalarCategory.Default, ATVScalarCategory.Active).</p></remarks>
    Property Category() As Short

    Property Required() As Boolean

    ''' <summary>
    ''' The <see>Unit of Measure</see> the IATVScalar is in.
    ''' </summary>
    ''' <remarks>Note that this does not aleter the value.</remarks>
    WriteOnly Property Uom0() As String

    ''' <summary>
    ''' Readable and writable, unlike Uom0, which only accepts a value.
    ''' </summary>
    Property Uom() As String

    Property Text() As String

    Property VName() As String

    ReadOnly Property Name() As String

    Property Enabled() As Boolean

    Property Source() As ATVDataSource

    Property InitialValue() As String

    Property ScalarType() As String

    ''' <summary>
    ''' Set the engine input status of this IATVScalar
    ''' </summary>
    ''' <remarks>The allowed values should be found in ATVEngineStatus</remarks>
    Property EngineStatus() As ATVEngineStatus

    ''' <summary>
    ''' Set or Get the IATVScalar's alias--a name used outside of the ATVInterfaces.
    ''' </summary>
    ''' <remarks>Note that the length is not checked.</remarks>
    Property Alias_Renamed() As String

    ''' <summary>
    ''' The member is named Error_Renamed as declared, and late-bound callers must use that exact
    ''' name.
    ''' </summary>
    Property Error_Renamed() As Boolean

    ''' <summary>
    ''' Change the IATVScalar Warning property
    ''' </summary>
    ''' <value>True causes it to be displayed as a warning.
    ''' <p>A Scalar marked as Warning is not required, but will be shown as an Error that is judged serverest.</p></value>
    Property Warning() As Boolean

    ''' <summary>
    ''' Turn on or off the plot of the IATVScalar
    ''' </summary>
    ''' <remarks>What is plotted is a number.</remarks>
    Property Plot() As Boolean

    ''' <summary>
    ''' This is only used with Enumerated Lists (ie. optional list).  You first find the proper ATVList to return a 
    ''' matching ATVItem from, there may be one based on the pqOrListType (:-), or you may need to provide it.  
    ''' The ATVList associated with ScalarType VLISTTYPE value are defined in ATVConst.vb.
    ''' </summary>
    ''' <param name="Language">Optional language default = 1 (ATVDefaultLanguage)</param>
    ''' <returns>Returns the ATVItem based on the IATVScalar's value found in an ATVList.</returns>
    Function get_ListValue(Optional ByVal Language As Integer = 1) As IATVItem

    ''' <summary>
    ''' trim defaults to False. Value takes the same UomString argument but offers no trim option.
    ''' </summary>
    Function GetValue(Optional ByVal UomString As String = "", Optional ByVal trim As Boolean = False) As Object

    Sub Clear()

    Function GetFieldStatus(Optional ByVal UpdateStatus As Boolean = False) As Short

    Sub CheckStatus()

    ''' <summary>
    ''' The element index e is Short, like every element index on IATVArray.
    ''' </summary>
    Function SetArray(ByVal v As IATVArray, ByVal e As Short) As Object

    Sub ConvertUom(ByVal UomIn As String)

    Sub SetField(ByVal vData As String)

    ''' <summary>
    ''' Both arguments are ByRef, so the caller's variables can change. Elem defaults to 0, while
    ''' IATVArray.SetValue defaults Index to 1.
    ''' </summary>
    Sub SetValue(ByRef vData As String, Optional ByRef Elem As Short = 0)

    Function TrimMe() As String

    Sub AddControl(ByVal MyControl As Object)

    Sub RemoveControl(ByVal MyControl As Object)

    Function IsEmpty() As Boolean

    ''' <summary>
    ''' Returns an IATVArray. IATVArray.Scalar and GetElement go the other way, returning
    ''' IATVScalar.
    ''' </summary>
    Function SetToArray() As IATVArray

    Sub AddToExcelCells(ByRef xlCell As Object, ByRef DisplayType As Short, ByRef Element As Short)

    ''' <summary>
    ''' Unlike the IATVArray versions, these take no elemStart or elemEnd. compositeUnitComment and
    ''' showValue keep the same defaults.
    ''' </summary>
    Sub AddToExcelCellsGear(ByVal sheetID As String, ByRef xlCell As Object, ByRef DisplayType As Short, ByRef Element As Short, Optional ByVal compositeUnitComment As String = "")

    Sub AddToExcelCellsGearEx(ByVal sheetID As String, ByRef xlCell As Object, ByRef DisplayType As Short, ByRef Element As Short, Optional ByVal compositeUnitComment As String = "", Optional ByVal showValue As Boolean = True)

    Sub RemoveRange(ByRef sKey As String)

    Sub RemoveRangeGear(ByRef sKey As String)

    Sub ClearExcel()

    ''' <summary>
    ''' These take no index argument, while the IATVArray refresh methods take a ByRef nIndex.
    ''' </summary>
    Sub RefreshExcel()

    Sub RefreshExcelGear()

    Sub RefreshExcelGearEx()

    ''' <summary>
    ''' Hidden from COM because the generic List(Of String) return type cannot be exported to a type
    ''' library.
    ''' </summary>
    <ComVisible(False)> _
    Function GetValueByComment(ByVal nType As Integer) As List(Of String)

    Function ClearControl() As Integer

End Interface
#End Region
