Namespace ShellLib
  ''' <summary>
  ''' Standard shell COM interfaces. With ComImport and InterfaceIsIUnknown, each method is called
  ''' through its vtable slot. The declared order must match the native interface, so reordering,
  ''' adding or removing a method makes calls land on the wrong entry.
  ''' </summary>
  <System.Runtime.InteropServices.ComImportAttribute()> _
  <System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)> _
  <System.Runtime.InteropServices.GuidAttribute("9CC22886-DC8E-11d2-B1D0-00C04F8EEB3E")> _
  Public Interface IFolderFilter
#Region "Public Methods"

    ''' <summary>
    ''' PreserveSig hands back the HRESULT as an Integer instead of throwing, so callers must check
    ''' it. For ShouldShow, S_OK shows the item and S_FALSE hides it.
    ''' </summary>
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function ShouldShow(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)> ByVal psf As Object, ByVal pidlFolder As IntPtr, ByVal pidlItem As IntPtr) As Integer
    ''' <summary>
    ''' Returns, through pgrfFlags, the flags the filter wants used when the folder is enumerated.
    ''' </summary>
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function GetEnumFlags(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)> ByVal psf As Object, ByVal pidlFolder As IntPtr, ByVal phwnd As IntPtr, <System.Runtime.InteropServices.OutAttribute()> ByRef pgrfFlags As UInteger) As Integer

#End Region
  End Interface

  <System.Runtime.InteropServices.ComImportAttribute()> _
  <System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)> _
  <System.Runtime.InteropServices.GuidAttribute("C0A651F5-B48B-11d2-B5ED-006097C686F6")> _
  Public Interface IFolderFilterSite
#Region "Methods"

    ''' <summary>
    ''' The filter arrives as IUnknown. The object passed must also implement IFolderFilter.
    ''' </summary>
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function SetFilter(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)> ByVal punk As Object) As Integer

#End Region
  End Interface

  ''' <summary>
  ''' The COM task allocator. ID lists that the shell hands back to the caller are released through
  ''' Free.
  ''' </summary>
  <System.Runtime.InteropServices.ComImportAttribute()> _
  <System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)> _
  <System.Runtime.InteropServices.GuidAttribute("00000002-0000-0000-C000-000000000046")> _
  Public Interface IMalloc
#Region "Methods"

    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function Alloc(ByVal cb As UInteger) As IntPtr
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function Realloc(ByVal pv As IntPtr, ByVal cb As UInteger) As IntPtr
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Sub Free(ByVal pv As IntPtr)
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function GetSize(ByVal pv As IntPtr) As UInteger
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function DidAlloc(ByVal pv As IntPtr) As Short
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Sub HeapMinimize()

#End Region
  End Interface

  ''' <summary>
  ''' Every call goes by slot, so these methods must stay in this exact order.
  ''' </summary>
  <System.Runtime.InteropServices.ComImportAttribute()> _
  <System.Runtime.InteropServices.GuidAttribute("000214E6-0000-0000-C000-000000000046")> _
  <System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)> _
  Public Interface IShellFolder
#Region "Methods"

    ''' <summary>
    ''' On success, ppidl receives an ID list allocated by the shell. The caller owns it and must
    ''' free it with the task allocator.
    ''' </summary>
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function ParseDisplayName(ByVal hwnd As IntPtr, ByVal pbc As IntPtr, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPWStr)> ByVal pszDisplayName As String, ByRef pchEaten As UInteger, <System.Runtime.InteropServices.OutAttribute()> ByRef ppidl As System.IntPtr, ByRef pdwAttributes As UInteger) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function EnumObjects(ByVal hwnd As IntPtr, ByVal grfFlags As Integer, <System.Runtime.InteropServices.OutAttribute()> ByRef ppenumIDList As System.IntPtr) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function BindToObject(ByVal pidl As IntPtr, ByVal pbc As IntPtr, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPStruct)> ByVal riid As Guid, <System.Runtime.InteropServices.OutAttribute()> ByRef ppv As IntPtr) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function BindToStorage(ByVal pidl As IntPtr, ByVal pbc As IntPtr, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPStruct)> ByVal riid As Guid, <System.Runtime.InteropServices.OutAttribute()> ByRef ppv As IntPtr) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function CompareIDs(ByVal lParam As Int32, ByVal pidl1 As IntPtr, ByVal pidl2 As IntPtr) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function CreateViewObject(ByVal hwndOwner As IntPtr, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPStruct)> ByVal riid As Guid, <System.Runtime.InteropServices.OutAttribute()> ByRef ppv As IntPtr) As Integer
    ''' <summary>
    ''' SizeParamIndex:=0 makes cidl the marshalled length of apidl, so cidl must equal the array's
    ''' length.
    ''' </summary>
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function GetAttributesOf(ByVal cidl As UInteger, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPArray, SizeParamIndex:=0)> ByVal apidl As IntPtr(), ByRef rgfInOut As UInteger) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function GetUIObjectOf(ByVal hwndOwner As IntPtr, ByVal cidl As UInteger, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPArray, SizeParamIndex:=1)> ByVal apidl As IntPtr(), <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPStruct)> ByVal riid As Guid, ByRef rgfReserved As UInteger, <System.Runtime.InteropServices.OutAttribute()> ByRef ppv As IntPtr) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function GetDisplayNameOf(ByVal pidl As IntPtr, ByVal uFlags As UInteger, <System.Runtime.InteropServices.OutAttribute()> ByRef pName As Launchers.ShellApi.STRRET) As Integer
    <System.Runtime.InteropServices.PreserveSigAttribute()> _
    Function SetNameOf(ByVal hwnd As IntPtr, ByVal pidl As IntPtr, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPWStr)> ByVal pszName As String, ByVal uFlags As UInteger, <System.Runtime.InteropServices.OutAttribute()> ByRef ppidlOut As IntPtr) As Integer

#End Region
  End Interface
End Namespace
