Imports System.Runtime.InteropServices
Imports ATVINTERFACESLib.ATVConst


#Region " IATVObjectVB "
''' <summary>
''' An ATVObjectVB is an ATVObject managed in VB code.
''' </summary>
<ComVisible(True)> _
<Guid("1E4090EE-F8A5-45B4-BFC4-42FAB2100C97"), _
 InterfaceType(ComInterfaceType.InterfaceIsDual)> _
<System.Reflection.DefaultMember("Param")> _
Public Interface IATVObjectVB

    ''' <summary>
    ''' As on the other value interfaces, Param is the default member for late-bound callers, and
    ''' the Guid and member order fix the dual COM layout.
    ''' </summary>
    ReadOnly Property Parent() As Object

    ReadOnly Property IsComplete() As Boolean

    ''' <summary>
    '''  Because the indexing in PP is 1-based even though the indexing here is 0_based we will decrement these values in the Get-Let calls
    ''' </summary>
    Property Param(Optional ByVal Index As Short = 1) As Integer

    Property HelpID() As Short

    Property NodeIndex() As Short

    Property Status() As Short

    ''' <summary>
    ''' Typed as ATVINTERFACESLib.ATVObject, the same type IATVObjectsVB.Add receives as szValue.
    ''' Unlike IATVScalar.Value, it takes no UomString argument.
    ''' </summary>
    Property Value() As ATVINTERFACESLib.ATVObject

    ReadOnly Property GvalUom() As Integer

    Property Control() As Object

    Property App() As IATVApp

    Property VType() As String

    Property Required() As Boolean

    ''' <summary>
    ''' VName is writable while Name is read-only, the same pairing as on IATVScalar and IATVArray.
    ''' </summary>
    Property VName() As String
    ReadOnly Property Name() As String

    Property Enabled() As Boolean

    Property Source() As ATVDataSource

    ''' <summary>
    ''' Given an ATVObject type, which is only set in the associated ATVObjects collection add these objects. Used by the ATVProperties add method preventing bad object types from being added to the ATVProperties for a given source 
    ''' </summary>
    Property ObjectType() As String

    ''' <summary>
    ''' This is the property which again is first accessed via the ATVGeos Collection to retrieve a CLSID to create the respective object
    ''' </summary>
    Property ClassID() As String

    Sub Clear()

    ''' <summary>
    ''' Same signature as on IATVScalar and IATVArray: UpdateStatus defaults to False and the result
    ''' is a Short.
    ''' </summary>
    Function GetFieldStatus(Optional ByVal UpdateStatus As Boolean = False) As Short

    ''' <summary>
    ''' The control is passed as a late-bound Object, so any control type can be supplied without a
    ''' compile-time reference.
    ''' </summary>
    Sub AddControl(ByVal MyControl As Object)

    Sub RemoveControl(ByVal MyControl As Object)

    ''' <summary>
    ''' Check to see if ATG and ALPHA are in an ATVObject
    ''' </summary>
    ''' <returns>Returns a bool True if this object has all values empty</returns>
    ''' <remarks>Check to see if ATG and ALPHA are in this ATVObject then if only
    ''' these two exist, return a boolean True
    ''' </remarks>
    Function IsEmpty() As Boolean

End Interface

#End Region
