Imports System.Runtime.InteropServices

#Region " IATVArrays "
''' <summary>
''' A collection of IATVArrays
''' </summary>
''' <remarks>You may either reference the ATVArrays
''' collection in the objects implementation and use the 
''' ATVArrays.Add then objects method or you may create 
''' the ATVArray on its own and add it as well.
''' <h5>Note:  </h5> The reason for having the controlArray 
''' method is so that the object's application may have the 
''' control added automatically after the object is add
''' to the ATVArrays collection.
''' </remarks>
<ComVisible(True)> _
<Guid("4142AC49-6247-4FCC-81AF-FC9434BA5620"), _
InterfaceType(ComInterfaceType.InterfaceIsDual)> _
Public Interface IATVArrays

    ''' <summary>
    ''' Add a value to the ATVArrays collection
    ''' </summary>
    ''' <param name="szValue">The value to be placed in a 1xN 
    ''' <see cref="IATVArray">IATVArray</see></param>
    ''' <param name="nSize">The 1 dimension size of the 
    ''' <see cref="IATVArray">IATVArray</see> (eg. X1xN) for each Dataset</param>
    ''' <param name="VName">The name of this
    ''' <see cref="IATVArray">IATVArray</see> to be put in the collection</param>
    ''' <param name="VType">Should be of the form:
    ''' <p>Phisically  Quantity</p>
    ''' <p>The [phisical quantity] should be the Unit Of Measure type 
    ''' i.e. SOLID_FLOW, MASS_ENTHALPY Then followed by
    ''' the UOM category.</p>
    ''' <p>[Example:BASEFLOW OUTPUT ]</p>
    ''' </param>
    ''' <param name="Category">The Category, generic or specific (Generic preferred)</param>
    ''' <param name="Uom">the UOM in which the value is to be input</param>
    ''' <param name="Required">set to true if is is a required value: default = False</param>
    ''' <param name="HelpID">Currently obsolete</param>
    ''' <returns>The added
    ''' <see cref="IATVArray">IATVArray</see></returns>
    ''' <remarks>Use the AFFUserData and Output types of structures so that we can perform the automatic 
    ''' conversion between these based on the EnableFlag with the UserOutput type 
    ''' automatically doing this conversion for you.</remarks>
    Function Add(ByVal pApp As IATVApp, _
                 ByVal szValue As String, _
                 ByVal nSize As Integer, _
                 ByVal VName As String, _
                 ByVal VType As String, _
                 ByVal Category As Short, _
                 Optional ByVal Uom As String = "", _
                 Optional ByVal Required As Boolean = False, _
                 Optional ByVal HelpID As Short = 0) As IATVArray

    ''' <summary>
    ''' Return an IATVArray given an integer Index or a String Key.
    ''' </summary>
    ''' <param name="vntIndexKey">Provides the numeric position of each custom property.</param>
    Default ReadOnly Property Item(ByVal vntIndexKey As String) As IATVArray

    ''' <summary>
    ''' Return the count of IATVArrays
    ''' </summary>
    ReadOnly Property Count() As Integer

    ''' <summary>
    ''' The IATVArrays type
    ''' </summary>
    ''' <remarks>This is only set by the application developer, 
    ''' so it may be anything for the developer. Mailboxes, 
    ''' for example, may be type PPInputByName.  So, type</remarks>
    Property ArrayType() As String

    ''' <summary>
    ''' Remove an IATVArray from the list of IATVArrays.
    ''' </summary>
    Sub Remove(ByRef vntIndexKey As String)

    ''' <summary>
    ''' Declared directly rather than inherited from IEnumerable. Add takes nSize as an Integer,
    ''' while IATVArray reports sizes through Short members such as GetSize and SizePerSet, whose
    ''' range ends at 32767. Remove takes its key ByRef, so the caller's variable can change.
    ''' </summary>
    Function GetEnumerator() As System.Collections.IEnumerator

End Interface
#End Region
