Option Strict Off
Option Explicit On
Imports ATVInterfaces
Imports BelneLia.HtmlHelp
Imports BelneLia.HtmlHelp.HelpIntegration
''' <summary>
''' The GUID and the dual layout fix this interface's COM identity. Vtable slots and dispatch
''' IDs follow declaration order, so add members only at the end and never reorder or remove
''' them, or COM clients already built against this GUID will call the wrong member. Changing
''' the GUID cuts off every client registered under the old one.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> <System.Runtime.InteropServices.Guid("7E132917-AA39-4851-8435-24FC3219EFC0"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)> Public Interface IATVService
    ''' <summary>
    ''' Through COM, each event here is exported as add_ and remove_ methods that take a
    ''' delegate, not as a connection-point source.
    ''' </summary>
    Event Init As EventHandler(Of InitEventArgs)
    Event Show As EventHandler
    Event SendApp As EventHandler(Of SendAppEventArgs)
    Event SendMsg As EventHandler(Of SendMsgEventArgs)
    Event RunAppCompleted As EventHandler(Of RunAppCompletedEventArgs)
    Event Close As EventHandler

    ''' <summary>
    ''' ForeignApp is Object, so calls through it are late-bound, which Option Strict Off
    ''' permits.
    ''' </summary>
    Property ForeignApp() As Object
    ''' <summary>
    ''' This is a parameterized property. C# code cannot use it as a property and must call the
    ''' get_ and set_ accessor methods instead. When the argument is omitted, the Optional
    ''' default is supplied by the caller.
    ''' </summary>
    Property FileDescription(Optional ByVal Filename As String = "") As String

    ''' <summary>
    ''' gets or sets whether to change properties on-the-fly
    ''' </summary>
    ''' <remarks></remarks>
    Property ConvertPQValue As Boolean


    ReadOnly Property IsDestroyed() As Boolean
    Property ExcelDropCount() As Integer
    Property PageFormat() As Integer

    'CTR Changes for Fractionator
    'SR-270813: OCT Nozzle Sizing Changes

    Property NozzleSizeSpecType() As Short

    Property AutoSave() As Short
    Property PrintHeadings() As Short
    Property StartUpMode() As Short
    Property EnableRunButton() As Boolean

    Property ExecutionControl() As Short

    Property SaveWhenStarts() As Short
    Property DefaultUnits() As Short
    Property ShowVarAttributes() As Short
    Property HideOpenAppSelection() As Short
    Property VarDragDropType() As Short
    Property Filename() As String

    ''' <summary>
    ''' Gets or sets the name to be used for printing/plotting (usually "Application - Module")
    ''' </summary>
    Property PrintFontName() As String

    ''' <summary>
    '''  Gets or sets the User Visible Version or Build number to be shown  (e.g., 2012.0.0000.1482)
    ''' </summary>
    ''' <remarks>
    ''' Also should reflect this number in the Category for the Drawings
    ''' Also used in TransferData for TubeLayout
    ''' Also used in CanReloadApp (for non-Unlicensed apps)         
    ''' </remarks>
    Property Version() As String

    ''' <summary>
    ''' Gets or sets the Public Version or Revision number to be shown (e.g.,  V8)
    ''' </summary>
    ''' <remarks>
    ''' Usually of the form Vn.x, where n is an integer and represents a 'Public' Release Version Number
    ''' Should be the same throughout the Service (the Service is the Suite)
    ''' It is NOT used in any internal calculations. It is provided for display purposes only.
    ''' It should be supplied and/or set (only once) in the Service ONLY and not in the FileVersion property for each Application individually.
    ''' For the individual Applications, the 'VersionPub' should always return the same value as provided in the Service.
    ''' </remarks>
    Property VersionPub() As String

    Property IsDirty() As Boolean
    Property Language() As Integer
    Property MainForm() As Object
    Property JaldevikApp() As Object
    Property ActiveControl() As Object
    Property ActiveContainedControl() As Object

    ReadOnly Property Apps() As Dictionary(Of String, ATVInterfaces.IATVApp)
    ''' <summary>
    ''' This is a Visual Basic Collection: its indexes start at 1 and its string keys match
    ''' without regard to case. Apps, by contrast, is a Dictionary with its own key rules.
    ''' </summary>
    ReadOnly Property AppsCollection() As Collection

    Property ASMEMatYear() As Integer

    ''' <summary>
    ''' Gets or sets the default printer to be used while generating automated reports with CanReloadApp Add-In and Open Recap
    ''' Also, even though PrinterName is not directly used while printing,
    ''' update PrinterName from code whenever any type of print is done so that user's printer preference can be tracked automatically. 
    ''' </summary>
    ''' <value>
    ''' PrinterName is of the form: <Print Type> - <Printer Name>
    ''' </value>
    ''' <returns>
    ''' <value>
    ''' Possible Print Types are PrintViewPrint,  Print Metric, Print English, eetPrintOnExecute or PrintDrawing
    ''' </value>
    ''' </returns>
    ''' <remarks>
    ''' Make Sure to update PrinterName of default Printout. e.g., if Metric printout is default after execution then assign "EETPrintOnExecute - print Metric" value to the PrinterName Property.
    ''' FileVersion property of VBA Application is not PS01 and so does not know the State of 'PrindToPrinter'
    ''' </remarks>
    Property PrinterName() As String

    ''' <summary>
    ''' Gets and sets the XML string for the PQSegData used in Engine.cls
    ''' </summary>
    ''' <remarks>This Method is master to Update XMlApp in Engine.cls</remarks>
    Property XMLApp() As String

    ''' <summary>
    ''' Gets the FileSave function flag (SaveFunction) to denote if the file is being saved for transfer to the recommendation file.
    ''' SaveFunction = 5 if the file is being saved for the recommendation file; otherwise SaveFunc = 1
    ''' </summary>
    ReadOnly Property SaveFunction As Short


    ''' <summary>
    ''' Set to True to set TabStrip.Min in VBDialog control and to False to set Tabs.Min; False is default
    ''' </summary>
    ''' <remarks></remarks>
    Property ExpandedBrowser() As Boolean


    ''' <summary>
    ''' Returns the correct version for requested application or module
    ''' This is a function and not a property. Do not remove the parenthesis  ()
    ''' </summary>
    ReadOnly Property FileVersion(Optional ByVal Filename As String = "") As String

    Property UserCustomizedFilesPath() As String
    ReadOnly Property AppUpdating() As Boolean
    Property SaveAsNonMultiStream() As Boolean
    Property ScriptFileName() As String
    Property ApplicationCommands() As Object

    Property HTMLHelper As IHtmlHelpHelper
    Property UriHtmlHelpSite As String

    Sub RaiseSendMsgEvent(ByVal msg As String)
    Function SaveDefaultPlots(ByRef fileName As String) As Boolean
    Function CreateDynaList(ByRef ListName As String) As ATVInterfaces.IATVList
    ''' <summary>
    ''' An overload of GetStreamProperties further down takes Stream As Short and passes
    ''' everything ByRef. Check which one a call binds to before changing either signature.
    ''' </summary>
    Function GetStreamProperties(ByVal mApp As ATVInterfaces.IATVApp, ByVal Stream As Integer, ByVal strTemp As String, ByVal strTempRange As String, ByVal strVariables As String) As Boolean
    Function GetFullFileName() As String

    ''' <summary>
    ''' Gets information about a application and the environment that the
    ''' engineering products are running in.
    ''' </summary>
    ''' <param name="nGetInfoID">Value that determines the specific information to return (see the ETGET... enum)</param>
    Function GetInfo(ByVal nGetInfoID As Integer) As String
    Sub SetInfo(ByVal nSetInfoID As Integer, ByVal sInfo As String)
    Function GetAppLicense(ByVal AppName As String) As Boolean
    ''' <summary>
    ''' DecimalPt is Object, so any value is accepted at compile time and converted only at run
    ''' time.
    ''' </summary>
    Function TrimNum(ByVal Dat As Double, ByVal DecimalPt As Object) As String
    Function FindAppPath() As String
    Function GetJaldeVikDataBaseTable(ByVal tableName As String) As DataTable
    ''' <summary>
    ''' Optional defaults such as Lang = 1 are compiled into each calling assembly. Changing
    ''' them here does not change what already-built callers send until they are rebuilt.
    ''' </summary>
    Function Create(Optional ByVal PathName As String = "", Optional ByVal Lang As Short = 1, Optional ByVal bCheckLicense As Boolean = False) As Object
    Function FoundAPlus() As Boolean
    Function GetTempPath() As Object
    Function GetPath() As String
    Function GetInpPath() As String
    Function CleanUp() As Object
    Sub SubCleanUp()
    Function GetUom(ByVal Category As String) As IATVUOMCls
    ''' <summary>
    ''' ListItems and Indeces are ByRef, so the callee may replace the caller's list instances
    ''' and not only fill them. Pass variables, not expressions.
    ''' </summary>
    Function GetListCollection(ByVal ListName As String, ByRef ListItems As System.Collections.Generic.List(Of String), ByRef Indeces As System.Collections.Generic.List(Of String)) As Boolean
    ''' <summary>
    ''' This parameter is both Optional and ByRef. When it is omitted, anything the callee
    ''' writes goes to a temporary and never reaches the caller, so pass a variable to read the
    ''' value back.
    ''' </summary>
    Function GetList(ByVal ListName As String, ByVal Lang As Integer, Optional ByRef bErrorMessage As Boolean = True) As ATVInterfaces.IATVList
    Function GetCaption(ByVal AppName As String, ByVal VarName As String, ByVal Lang As Integer, Optional ByVal IsResult As Boolean = False) As String
    Function GetMessage(ByVal AppName As String, ByVal msgName As String, ByVal Lang As Integer) As String
    Function GetComponent(ByVal AppName As String, ByVal CompID As String, ByVal Lang As Integer) As String
    Function GetExecError(ByVal Errcode As Integer, ByVal ExMsg As String, ByVal Lang As Integer) As String
    Function GetExecErrorNum() As Short
    Function GetLabel(ByVal AppName As String, ByVal VarName As String, ByVal Lang As Integer) As String
    Function GetLabelWithColon(ByVal AppName As String, ByVal VarName As String, ByVal Lang As Integer) As String
    Function GetVocab(ByVal AppName As String, ByVal VarName As String, ByVal Lang As Integer) As String
    Function GetTabString(ByVal TabString As String, ByVal Lang As Integer) As String
    Function GetFormCaption(ByVal formname As String, ByVal Lang As Integer) As String
    Function GetHelpID(ByVal AppName As String, ByVal formname As String, ByVal Lang As Integer) As String
    Function GetPicture(ByVal PicName As String) As String
    Function GetMessageGroup(ByVal appname As String, ByVal msgCode As Integer) As String
    ''' <summary>
    ''' szList is Object here, so its shape is checked only at run time. This differs from the
    ''' String() array in GetSuggestionList.
    ''' </summary>
    Function GetSuggestionListEx(ByVal UnitSet As Integer, ByVal ListName As String, ByRef Uom As String, ByRef szList As Object) As Integer
    ''' <summary>
    ''' szList is a ByRef array, so the callee may resize or replace the caller's array.
    ''' </summary>
    Function GetSuggestionList(ByVal ListName As String, ByRef Uom As String, ByRef szList() As String) As Integer
    Function GetDescription(ByVal AppName As String, ByVal VName As String, ByVal Lang As Integer, Optional ByVal IsResult As Object = False) As String
    Function GetDataRowItem(ByVal dtr As System.Data.DataRow, ByVal itemName As String) As Object
    Function GetRecapDescription(ByVal AppName As String, ByVal VName As String, ByVal Lang As Short) As String
    ''' <summary>
    ''' All five arguments are ByRef outputs, so pass variables. The bounds are Single, which
    ''' holds about 7 significant digits: 1234.5678 reads back as about 1234.568.
    ''' </summary>
    Sub GetBound(ByRef AppName As String, ByRef VName As String, ByRef HiBound As Single, ByRef LoBound As Single, ByRef UomBound As String)
    ''' <summary>
    ''' As with Create, the defaults Lang = 1 and Units = 1 are fixed into callers at compile
    ''' time.
    ''' </summary>
    Function LoadNewApp(ByVal AppName As String, Optional ByVal Lang As Integer = 1, Optional ByVal Units As Integer = 1) As ATVInterfaces.IATVApp
    Sub GetDefaultDesignLoad(ByRef pApp As ATVInterfaces.IATVApp)
    Sub GetDefaultOperatingLoad(ByRef pApp As ATVInterfaces.IATVApp)
    Sub SetDefaultSSPress(ByRef pApp As ATVInterfaces.IATVApp)
    Sub SetDefaultSSTemp(ByRef pApp As ATVInterfaces.IATVApp)
    Sub SetDefaultTSPress(ByRef pApp As ATVInterfaces.IATVApp)
    Sub SetDefaultTSTemp(ByRef pApp As ATVInterfaces.IATVApp)
    Sub ReloadUOM()
    ''' <summary>
    ''' The default of 1 is the ordinary save value given in the SaveFunction summary; 5 marks a
    ''' save for the recommendation file. Because the parameter is ByRef, the callee may
    ''' overwrite a variable the caller passes in.
    ''' </summary>
    Function SaveApp(ByRef FileNameIn As String, Optional ByRef nSaveFunc As Short = 1) As Boolean
    Function LoadFileForRecap(ByVal nCase As Integer, ByVal pApp As ATVInterfaces.IATVApp) As Boolean
    Function LoadDataForRecap(ByVal nCase As Integer, ByVal pApp As ATVInterfaces.IATVApp, ByVal varName As String, ByRef isResult As Boolean) As Object
    Sub EnableDoCheck(ByRef pApp As ATVInterfaces.IATVApp)
    Function LoadAppVB(ByVal memberToInvoke As String, ByVal hWnd As Integer, ByVal progPath As String, ByVal inpFileName As String, ByVal runOpt As String, ByVal nNum As Integer, ByVal monitor As IEDRMonitor) As Integer
    Function LoadApp(ByVal Filename As String, ByVal nFunction As Integer) As Boolean
    Function StripChr34(ByRef szIn As String) As String
    Function OpenFile(ByRef comdlg As Object) As String
    ''' <summary>
    ''' All data parameters here are Object and are resolved late; type mismatches appear only
    ''' at run time.
    ''' </summary>
    Function RunAppDirect(ByVal Filename As Object, ByVal AppName As Object, ByVal hWndMsg As Integer, ByVal RunOpt As String) As Object
    Sub LoadAppFromBjiFile(ByVal Filename As String, ByVal Lang As Integer, Optional ByVal AppName As String = "")
    Function LoadAppFromHTRIFile(ByVal Filename As String, ByVal AppName As String) As Boolean
    Function LoadAppFromTASCFile(ByVal Filename As String, ByVal AppName As String) As Boolean
    ''' <summary>
    ''' UnitOfMeasure is Optional ByRef, so an updated value is seen only when a variable is
    ''' passed.
    ''' </summary>
    Function GetNewUom(ByVal BUomNum As Short, ByRef PQCategory As String, Optional ByRef UnitOfMeasure As Short = 1) As String
    Sub RunApp(ByVal AppName As String, Optional ByVal OptPathItemNumIn As Short = 0)
    ''' <summary>
    ''' Passing False to Obsolete makes a call site produce a warning, not an error, so the
    ''' member still compiles and runs. wPre and hPre are ByRef, so the callee can write back to
    ''' them.
    ''' </summary>
    <System.Obsolete("This should not be used. ", False)> Sub ControlMove(ByVal objControl As Object, ByVal XDir As Boolean, ByVal YDir As Boolean, ByVal wCur As Integer, ByVal hCur As Integer, ByRef wPre As Integer, ByRef hPre As Integer)
    Function GetUniqueName(ByVal preSz As Object) As String
    Sub DeleteTempFiles(ByVal pApp As ATVInterfaces.IATVApp)
    Function ConvToAlpha(ByVal n As Integer) As String
    Sub DisplayDrawings(ByVal AppName As String)
    ''' <summary>
    ''' Returns a new array reference each time the implementation chooses to. Modifying it
    ''' affects only this interface's contract if the implementation returns a shared array, so
    ''' copy it before changing it.
    ''' </summary>
    Function GetASMEMatYears() As Integer()
    Sub MaterialUpdated()
    Function GetMaterialName(ByVal JALDEVIKNo As String, ByVal nType As Short) As String
    Function GetLicenseNum() As Short
    Function CheckOutAppLicense(ByVal pApp As ATVInterfaces.IATVApp) As Boolean
    Function DoesAppExist(ByVal AppName As String) As Boolean
    ''' <summary>
    ''' An Obsolete attribute with only a message warns but does not block compilation.
    ''' </summary>
    <System.Obsolete("Old help system - please use 'F1' instead")> Function GetHelpFile(ByVal AppName As String) As String
    ''' <summary>
    ''' All three parameters are ByRef, so the callee may change the caller's app names or flag.
    ''' </summary>
    Sub TransferData(ByRef FromApp As String, ByRef ToApp As String, Optional ByRef ResultOnly As Boolean = False)
    Sub CopyArray(ByRef Source As ATVInterfaces.IATVArray, ByRef Target As ATVInterfaces.IATVArray)
    Sub CopyScalar(ByRef Source As ATVInterfaces.IATVScalar, ByRef Target As ATVInterfaces.IATVScalar)
    Sub CopyScalarToArray(ByRef Source As ATVInterfaces.IATVScalar, ByRef Target As ATVInterfaces.IATVArray, ByVal nElem As Integer)
    Function GetDragDropString(ByRef objDat As Object, ByRef nElem As Integer, Optional ByRef IsResult As Boolean = False) As String
    ''' <summary>
    ''' Orientation, DataSet and StreamNumber are Short. The -1 defaults are what callers that
    ''' omit these arguments send.
    ''' </summary>
    Function GetArrayDragDropString(ByRef objDat As ATVInterfaces.IATVArray, ByRef IsResult As Boolean, ByVal Orientation As Short, Optional ByVal DataSet As Short = -1, Optional ByVal StreamNumber As Short = -1) As String
    Function GetUomString(ByVal PQType As String, ByVal UomKey As Object) As String
    Sub LockFile()
    Sub UnlockFile()
    Sub UpdateApp(ByRef pApp As Object)
    Sub SetApp(ByRef myApp As ATVInterfaces.IATVApp)
    Function ValidateFile(ByRef sFileName As String) As Short
    ''' <summary>
    ''' NumberOfStreams is ByRef, so the caller's count may change after the call.
    ''' </summary>
    Function ReLoadAppForMultiStreams(ByRef objApp As ATVInterfaces.IATVApp, ByRef NumberOfStreams As Short) As Integer
    ''' <summary>
    ''' Stream1 and Stream2 are Integer, while several other stream parameters are Short. Values
    ''' passed from here into a Short parameter must stay within -32768 to 32767.
    ''' </summary>
    Sub SwitchStreams(ByVal objApp As ATVInterfaces.IATVApp, ByVal Stream1 As Integer, ByVal Stream2 As Integer)
    Function CloseMessageWindow() As Integer
    ''' <summary>
    ''' Same ByRef parameters as TransferData.
    ''' </summary>
    Sub TransferDataNoChecking(ByRef FromApp As String, ByRef ToApp As String, Optional ByRef ResultOnly As Boolean = False)
    Function CleanApps() As Integer
    Function SaveRecapToXMLString(ByRef obj As ATVInterfaces.IATVObjectVB) As String
    Function SaveRecap(ByRef fileName As String) As Integer
    Sub InitializeThermoInfo(ByRef objApp As ATVInterfaces.IATVApp)
    Function ResizeArrays(ByRef objApp As ATVInterfaces.IATVApp, ByRef VarName As String, Optional ByRef IsResult As Boolean = False) As Integer
    Sub SetPropertyDatabaseIfDefault(ByRef pApp As ATVInterfaces.IATVApp, ByVal Database As Integer)
    Function GetAppByName(ByVal appName As String) As ATVInterfaces.IATVApp

    ''' <summary>
    ''' Retrieves the compound from a properties file.
    ''' </summary>
    ''' <param name="mApp">The properties or ATV application variable.</param>
    ''' <param name="FName">The full path and filename of the properties file.</param>
    ''' <param name="Stream">The requested Stream to be retrieved.</param>
    Sub GetAspenCompFromFile(ByRef mApp As ATVInterfaces.IATVApp, ByRef FName As String, ByRef Stream As Short)
    Function GetScriptVariable(ByVal variableName As String, ByVal isFunction As Boolean) As Object
        ''' <summary>
        ''' This overload is told apart from the one above by Stream being Short rather than
        ''' Integer. A Short argument binds here, while an Integer or an untyped literal such as
        ''' 2 binds to the ByVal overload. COM sees this member under a decorated name,
        ''' GetStreamProperties_2, because COM has no overloading.
        ''' </summary>
        Function GetStreamProperties(ByRef mApp As ATVInterfaces.IATVApp, ByRef Stream As Short, ByRef strTemp As String, ByRef strTempRange As String, ByRef strVariables As String) As Boolean
        Sub InitializeAspenPropInfo(ByRef mApp As ATVInterfaces.IATVApp)
    Sub DisplayHtmlHelpLink(Optional ByVal helpID As String = "")

        ''' <summary>
        ''' Resizes Arrays provided in the NewSize variable
        ''' IF ListFor field is assigned to the array, the NewSize variable is ignored and the ListFor size is used
        ''' IF IsResult is passed as True, then arrays are resized from the results struct. Use when loading typical files and resetting the number of arrays and the adjacament scalars
        ''' IF IsResult is false, he UI struct is used to resize the arrays and adjacent scalars. Use for dynamic resizing when in ATV
        ''' During Reset (like a new creatiom) the arrays are set to NewSize and then any ListFors may modify that - and in doing so, the about changes made themselves are no longer needed
        ''' </summary>
        ''' <param name="objApp">(ByRef)</param>
        ''' <param name="VarName">(String)</param>
        ''' <param name="IsResult">(Optional Boolean)</param>
        ''' <param name="NewSize">(Optional Integer)</param>
        ''' <returns>ResizeArraysOverrideSize (Long)</returns>
        ''' <remarks>This Method is master to Update ResizeArraysOverrideSize in Engine.cls</remarks>
        Function ResizeArraysOverrideSize(ByRef objApp As ATVInterfaces.IATVApp, ByVal VarName As String, Optional ByVal IsResult As Boolean = False, Optional ByVal NewSize As Integer = 1) As Integer

        ''' <summary>
        ''' The returned SortedList enumerates in key order and holds each key only once; adding
        ''' a key that already exists throws.
        ''' </summary>
        Function GetMatList() As System.Collections.Generic.SortedList(Of String, String)
        ''' <summary>
        ''' Same ordering and unique-key rules as GetMatList.
        ''' </summary>
        Function GetGaskMatList() As System.Collections.Generic.SortedList(Of String, String)


        ''' <summary>
        ''' Gets arrayDragDropString for a selection string
        ''' </summary>
        ''' <param name="objDat">(ByRef IATVArray)</param>
        ''' <param name="IsResult">(ByRef Bolean)</param>
        ''' <param name="Orientation">(Short)</param>
        ''' <param name="StartIndex">(Short)</param>
        ''' <param name="EndIndex">(Short)</param>
        ''' <returns>GetArraySectionDragDropString (String)</returns>
        ''' <remarks>This Method is master to Update GetArraySectionDragDropString in Engine.cls</remarks>
        Function GetArraySectionDragDropString(ByRef objDat As ATVInterfaces.IATVArray, ByRef IsResult As Boolean, ByVal Orientation As Short, ByVal StartIndex As Short, ByVal EndIndex As Short, Optional ByVal DataSet As Short = -1, Optional ByVal StreamNumber As Short = -1) As String
        ''' <summary>
        ''' Inform Application that JaldevikTemp database tempframe.dll connection has been reset -  
        ''' ''' From Interfaces.#ResetJaldevikTempDatabaseConnection()
        ''' </summary>
        ''' <remarks>
        ''' Has to go via service to reach apps.
        ''' </remarks>
        Sub ResetJaldevikTempDatabaseConnection()

        Function GetMechDivision() As String

        Property ASMEMatUnits() As Integer

    ''' <summary>
    ''' In the case of changing multiple engine scalars at once
    ''' Allows for this to register once for the group of scalars without processing to change and less status changes
    ''' </summary>
    ''' <remarks></remarks>
    Property AppTransferring() As Boolean

        Property SaveDefaultScalars As Boolean
        '/*
        'copied  from Interfaces Service
        ''sets the calling program name and key, allowing the applications to communicate back to
        ''the calling program
        ' */
        Sub SetMulticaseInfo(ByRef CallingProgram As String, ByRef Key As String)
        'Returns an nnumber for parallel run mode:
    'no parallel running:0
    'parallel running mode 1:1 (NPV)  (set EDR_MultiCaseInfo before TroolsProgram1.InterfacesJALDEVIK.SetMulticaseInfo has been called)
        ReadOnly Property ParallelRunMode As Short
    End Interface

''' <summary>
''' The same identity rules apply here: keep this GUID and the member order, and add new members
''' only after TrimForMessage.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> <System.Runtime.InteropServices.Guid("1DDD6ABA-4932-4E1A-A3AB-012C1E9DA336"), System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)> Public Interface IATVUOMCls
    ''' <summary>
    ''' A parameterized property whose index defaults to 0 when omitted.
    ''' </summary>
    Property DefaultUOM(Optional ByVal indx As Short = 0) As Short
    Property Count() As Integer
    Property Coef() As Object
    ''' <summary>
    ''' oldunit and newunit are Short unit indexes of the same kind GetUOMIndex returns, so its
    ''' result can be passed here directly.
    ''' </summary>
    Function ConvertUnit(ByVal Dat As Double, ByVal oldunit As Short, ByVal newunit As Short) As Double
    Function Trim_Renamed(ByVal Dat As Double, ByVal unit As Short, Optional ByVal trailingZeroes As Boolean = False) As String
    Function GetUom(ByVal indx As Short) As String
    Function GetUomString(ByVal Key As Object) As String
    Function GetUOMIndex(ByVal szUom As String) As Short
    Function TrimForMessage(ByVal Dat As Double, ByVal unit As Short) As String
End Interface

Public Interface ICControls
    Sub SetAppDirty(ByVal pApp As Object)
    Sub Add(ByRef Control As Object)
    'must remove it from the collection
    Sub Remove(ByVal Control As Object)
    Sub EnableControl(ByVal Enabled As Boolean, Optional ByVal sVarName As String = "", Optional ByVal iStream As Short = 0)
    Sub StatusNotify(Optional ByVal NewStatus As Integer = -1)
    Sub SetData(Optional ByVal sVarName As String = "", Optional ByVal Index As Integer = 0)
    'changes color in non-grid controls, there should be 2 different interfaces for this
    Sub ChangeColor(Optional ByVal NewStatus As Integer = 1)
    WriteOnly Property Uom() As String
    'only for variables types of controls
    WriteOnly Property Text() As String
    Function DecimalPoints() As Integer
    Sub ChangeGridColor(ByRef VarName As String, Optional ByVal Index As Short = 0, Optional ByVal NewStatus As Integer = 1)
    ReadOnly Property Count() As Integer
    'for grids only
    Sub EnableControlElement(ByRef iElement As Short, ByVal Enabled As Boolean, Optional ByVal sVarName As String = "")
    Sub ChangeColorElement(ByRef iElement As Short, Optional ByVal NewStatus As Integer = 1)
    Sub ChangeEngineErrorStatus(ByVal NewStatus As Boolean)
    Sub ChangeEngineErrorStatusElement(ByRef VarName As String, ByRef iElement As Short, ByVal NewStatus As Boolean)
    Function ClearControl() As Integer
    Function ClearControlElement(ByRef iElement As Short) As Integer
    Sub ResizeGrid()
End Interface

''' <summary>
''' With no InterfaceType given, this is exposed as a dual interface, which is the default. With
''' no Guid given, the IID is generated from the type, so renaming the interface or its
''' namespace changes it for COM clients.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> Public Interface IEDREngine

    ''' <summary>
    ''' Both FInputData and the return value are Object, so the compiler checks nothing; caller
    ''' and engine must agree on their shape for each Findex.
    ''' </summary>
    Function EngineFunction(ByVal Findex As Integer, ByVal FInputData As Object) As Object
    ''' <summary>
    ''' Stop is a reserved word in Visual Basic, so the brackets are needed to declare and call
    ''' this member.
    ''' </summary>
    Sub [Stop](ByVal myReason As Integer)
    Function CheckData(ByVal UIScalars As ATVInterfaces.IATVScalars, ByVal UIArrays As ATVInterfaces.IATVArrays) As Boolean
    Sub Execute(ByVal monitor As IEDRMonitor)
    Sub GetErrorMsg(ByRef Lname As String, ByRef ErrorMsg As String)

    ''' <summary>
    ''' Not used/supported/implemented code.  DO NOT USE -- USE AT YOUR OWN RISK
    ''' </summary>
    ''' <param name="Name">(byVal String)</param>
    ''' <returns>(Double, Default=unknown)</returns>
    ''' <remarks>No longer used</remarks>
    <Obsolete("No longer used/supported; Use at own risk")> Function GetResultValue(ByVal Name As String) As Double

    ''' <summary>
    ''' Initialize the EDR thermo information
    ''' </summary>
    ''' <param name="ErrorMsg">(Output ByRef String)</param>
    ''' <remarks></remarks>
    Sub ThermoInit(ByRef ErrorMsg As String)
    Sub ImportTAI(ByVal fileName As String, ByVal monitor As IEDRMonitor, ByVal UIScalars As ATVInterfaces.IATVScalars, ByVal UIArrays As ATVInterfaces.IATVArrays)
    Sub SetFileName(ByVal fname As String) 'this is the TransientData file name
    Sub Shutdown()

    ''' <summary>
    ''' Not used/supported/implemented code.  DO NOT USE -- USE AT YOUR OWN RISK
    ''' </summary>
    ''' <param name="myFeature">(byVal  Integer)</param>
    ''' <remarks>No longer used</remarks>
    <Obsolete("No longer used/supported; Use at own risk")> Sub ShutdownFeature(ByVal myFeature As Integer)
    Function TransferData(ByVal UIScalars As ATVInterfaces.IATVScalars, ByVal UIArrays As ATVInterfaces.IATVArrays) As Boolean
    Function TransferResults(ByVal UIScalars As ATVInterfaces.IATVScalars, ByVal UIArrays As ATVInterfaces.IATVArrays) As Boolean
    ''' <summary>
    ''' The tube layout is reached read-only through the engine; its members are declared on
    ''' IEDRTubeLayout below.
    ''' </summary>
    ReadOnly Property TubeLayout() As IEDRTubeLayout
End Interface

''' <summary>
''' Exposed to COM with no Guid or InterfaceType, so it is a dual interface with a generated IID
''' that changes if it is renamed.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> Public Interface IEDRMonitor

    ''' <summary>
    ''' Gets or sets the State of Running
    ''' </summary>
    ReadOnly Property Mode() As Integer
    Sub WinMon(ByVal code As String, ByVal Msg As String)
    Sub WinMsg(ByVal msgCode As Integer, ByVal Msg As String)
    Sub ATVWinMsg(ByVal msgCode As Integer, ByVal Severity As Integer, ByVal Values As String)

    ''' <summary>
    ''' Returns an nnumber for parallel run mode:
    ''' None=0
    ''' Counter=1 (set EDR_MultiCaseInfo before TroolsProgram1.InterfacesJALDEVIK.SetMulticaseInfo has been called)
    ''' </summary>
    ReadOnly Property ParallelRunMode() As Integer

    ''' <summary>
    ''' In certain cases on a Teams Server, Like PS01.dll and PS02, Status Changes should not take place immediately
    ''' Therefore, code should only ask for the Status of this property
    ''' Engine.cls or other code should not be allowed to set the value, only consult it
    ''' This is to ensure some stability in certain cirumstances of the Service
    ''' </summary>
    Property TeamsRunMode() As Integer


End Interface
''' <summary>
''' Exposed to COM with no Guid or InterfaceType, so it is a dual interface with a generated IID
''' that changes if it is renamed.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> Public Interface IEDRTubeLayout
    Property RootGroup As Object
    Sub ForceCopyFromCommonBlock()
    Sub ForceCopyToCommonBlock()
    '---------------- 06/18/08 TFS 67769 Ansys should run with user interaction in Xtroll_RUN 
    'always do this on first run now...
    Property FirstRun As Boolean
    '----------------

End Interface

Public Interface IclsPrintNode
    ''' <summary>
    ''' fScale is Single, the same type as the fScale argument of IclsPrintNodes.Add.
    ''' </summary>
    Property fScale() As Single
    Property TopMargin() As Integer
    Property LeftMargin() As Integer
    Property Enabled() As Boolean
    Property Visible() As Boolean
    Property Container() As String
    Property Form() As String
    Property Heading() As Boolean
    Property Title() As String
    Property Section() As Integer
    Property Page() As Integer
    Property Category() As String
    Property Repeat() As String
    Property Node() As String
End Interface


''' <summary>
''' Inheriting IEnumerable is what allows For Each over a node collection; GetEnumerator must be
''' implemented along with Add, Item, Count and Remove.
''' </summary>
Public Interface IclsPrintNodes
    '(IEnumerable - for each)
    Inherits System.Collections.IEnumerable

    ''' <summary>
    ''' Every argument is ByRef, so the callee can reassign the caller's variables. Literals and
    ''' expressions are passed through temporaries, so any change to them is lost.
    ''' </summary>
    Function Add(ByRef Category As String, ByRef Page As Integer, ByRef Section As Integer, ByRef Title As String, ByRef Heading As Boolean, ByRef Form As String, ByRef Container As String, ByRef fScale As Single, ByRef LeftMargin As Integer, ByRef TopMargin As Integer, Optional ByRef sKey As String = "") As IclsPrintNode
    ''' <summary>
    ''' Because Item is the Default property, nodes(key) is shorthand for nodes.Item(key). The
    ''' index is Object, so its type is checked only at run time.
    ''' </summary>
    Default ReadOnly Property Item(ByVal vntIndexKey As Object) As IclsPrintNode
    ReadOnly Property Count() As Integer
    ''' <summary>
    ''' vntIndexKey is ByRef Object, so the callee may change the caller's variable.
    ''' </summary>
    Sub Remove(ByRef vntIndexKey As Object)
End Interface
