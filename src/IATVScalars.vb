Imports System.Runtime.InteropServices
Imports ATVINTERFACESLib.ATVConst

#Region " IATVScalars "
''' <summary>
''' A collection of IATVScalars
''' </summary>
<ComVisible(True)> _
<Guid("6E68AE72-0A16-4322-89CE-9FD180ACF4A0"), _
InterfaceType(ComInterfaceType.InterfaceIsDual)> _
Public Interface IATVScalars

    ''' <summary>
    ''' Add an (IATVScalar) to the collection
    ''' </summary>
    ''' <param name="pApp">This is the application that you are part of.</param>
    ''' <param name="szValue">The associated value.</param>
    ''' <param name="VName">The name of the scalar as it exists in the collection</param>
    ''' <param name="VType">Generally composed of the UOMType and PhysicalQuantity</param>
    ''' <param name="Category">The Category (see other IVControlStructs)</param>
    ''' <param name="Uom">the unit of measure</param>
    ''' <returns>Returns an IATVScalar</returns>
    Function Add(ByVal pApp As IATVApp, _
                 ByVal szValue As String, _
                 ByVal VName As String, _
                 ByVal VType As String, _
                 ByVal Category As Short, _
                 Optional ByVal Uom As String = "", _
                 Optional ByVal Required As Boolean = False, _
                 Optional ByVal HelpID As Short = 0) As IATVScalar

    ''' <summary>
    ''' Given a IATVScalar name or index, find/return it from the IATVScalars collection.
    ''' </summary>
    ''' <param name="vntIndexKey">Provides the numeric position of each custom property.</param>
    ''' <remarks>One would hope there was some way to have this only in the implementation class.</remarks>
    Default ReadOnly Property Item(ByVal vntIndexKey As String) As IATVScalar

    ''' <summary>
    ''' Return the number of Scalars in the collection 
    ''' </summary>
    ReadOnly Property Count() As Integer

    ''' <summary>
    ''' This sets the type of scalars (IATVScalars) in this collection.  StreamNum, Runtime, StreamApp, PP InputParam
    ''' </summary>
    Property ScalarType() As String

    ''' <summary>
    ''' Remove an IATVScalar from the collection
    ''' </summary>
    ''' <param name="vntIndexKey">either the index or key value</param>
    Sub Remove(ByRef vntIndexKey As String)

    ''' <summary>
    ''' Return True if the key value already exists in the this collection
    ''' </summary>
    ''' <returns>Boolean</returns>
    Function Contains(ByVal key As String) As Boolean

    ''' <summary>
    ''' Declared directly rather than inherited from IEnumerable, unlike IATVList and IATVObjectsVB.
    ''' Item, Remove and Contains all take String keys, so Contains lets a caller test a key before
    ''' calling Item or Add. Remove takes its key ByRef, so the caller's variable can be changed.
    ''' </summary>
    Function GetEnumerator() As System.Collections.IEnumerator

End Interface
#End Region
