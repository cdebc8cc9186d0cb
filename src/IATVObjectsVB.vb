Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports ATVINTERFACESLib.ATVConst

#Region " IATVObjectsVB "
''' <summary>
''' A collection of IATVObjectVB
''' </summary>
<ComVisible(True)> _
<Guid("2BCFAF73-DB43-4267-8AD8-41C6D2998485"), _
 InterfaceType(ComInterfaceType.InterfaceIsDual)> _
Public Interface IATVObjectsVB
    Inherits System.Collections.IEnumerable

        ''' <summary>
        ''' Dictionary(Of String, IATVObjectVB) is a generic .NET type, so this member is only
        ''' usable from .NET callers. Its keys are Strings, matching the String keys taken by Item
        ''' and Remove.
        ''' </summary>
        ReadOnly Property ObjectDictionary As Dictionary(Of String, IATVObjectVB)

        ''' <summary>
        ''' Return an IATVObject given an integer Index or a String Key.
        ''' </summary>
        ''' <param name="vntIndexKey">
        ''' Provides the numeric position of each custom property.
        ''' </param>
        Default ReadOnly Property Item(ByVal vntIndexKey As String) As IATVObjectVB

        ''' <summary>
        ''' Return the count of IATVObjects 
        ''' </summary>
        ReadOnly Property Count() As Integer

        ''' <summary>
        ''' A free-form String at collection level. IATVObjectVB carries a property of the same
        ''' name, and Add receives its value ByRef as an ATVINTERFACESLib.ATVObject.
        ''' </summary>
        Property ObjectType() As String

        ''' <summary>
        ''' Add an IATVObject to the collection that is Complete (ie. has a value)
        ''' </summary>
        ''' <param name="pApp">The application that you work for.</param>
        ''' <param name="szValue">The value</param>
        ''' <param name="vname">The name of IATVObject in the collection</param>
        ''' <param name="vType">Generally composed of the UOMType and PhysicalQuantity</param>
        Function Add(ByVal pApp As IATVApp, _
                    ByRef szValue As ATVINTERFACESLib.ATVObject, _
                    ByVal VName As String, _
                    ByVal VType As String, _
                    Optional ByVal Required As Boolean = False, _
                    Optional ByVal HelpID As Short = 0) As IATVObjectVB


        ''' <summary>
        ''' Remove an IATVObjectVB from the list of IATVObjects
        ''' </summary>
        ''' <param name="vntIndexKey">Simply provide the name of the IATVObjectVB and we will find and remove it.</param>
        Sub Remove(ByVal vntIndexKey As String)

End Interface
#End Region
