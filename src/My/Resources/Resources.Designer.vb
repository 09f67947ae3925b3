Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TestStudent.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Attach1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attach1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Attach2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attach2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property bg4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bg4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property color1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("color1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property color2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("color2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property color3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("color3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property color4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("color4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property color5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("color5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Api_CommonProtos() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Api_CommonProtos", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Api_CommonProtos1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Api_CommonProtos1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Api_Gax() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Api_Gax", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Api_Gax_Grpc() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Api_Gax_Grpc", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Api_Gax_Rest() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Api_Gax_Rest", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Apis() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Apis", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Apis_Auth() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Apis_Auth", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Apis_Auth_PlatformServices() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Apis_Auth_PlatformServices", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Apis_Core() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Apis_Core", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Apis_PlatformServices() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Apis_PlatformServices", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Apis_Storage_v1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Apis_Storage_v1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Cloud_Firestore() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Cloud_Firestore", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Cloud_Firestore_V1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Cloud_Firestore_V1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Cloud_Storage_V1() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Cloud_Storage_V1", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_LongRunning() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_LongRunning", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Google_Protobuf() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Google_Protobuf", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Grpc_Auth() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Grpc_Auth", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Grpc_Core() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Grpc_Core", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Grpc_Core_Api() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Grpc_Core_Api", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property grpc_csharp_ext_x64() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("grpc_csharp_ext_x64", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property grpc_csharp_ext_x86() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("grpc_csharp_ext_x86", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo 4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo_top() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_top", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Microsoft_Bcl_AsyncInterfaces() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Microsoft_Bcl_AsyncInterfaces", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Microsoft_Win32_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Microsoft_Win32_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property netstandard() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("netstandard", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Newtonsoft_Json() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Newtonsoft_Json", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property number1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("number1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property number2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("number2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property number3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("number3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property number4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("number4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property number5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("number5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string holding the serialized list of student identifiers.
        '''</summary>
        Friend ReadOnly Property Student() As String
            Get
                Return ResourceManager.GetString("Student", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_AppContext() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_AppContext", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Collections() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Collections", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Collections_Concurrent() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Collections_Concurrent", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Collections_Immutable() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Collections_Immutable", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Collections_NonGeneric() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Collections_NonGeneric", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Collections_Specialized() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Collections_Specialized", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_ComponentModel() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_ComponentModel", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_ComponentModel_EventBasedAsync() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_ComponentModel_EventBasedAsync", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_ComponentModel_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_ComponentModel_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_ComponentModel_TypeConverter() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_ComponentModel_TypeConverter", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Console() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Console", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Data_Common() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Data_Common", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_Contracts() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_Contracts", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_Debug() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_Debug", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_FileVersionInfo() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_FileVersionInfo", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_Process() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_Process", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_StackTrace() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_StackTrace", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_TextWriterTraceListener() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_TextWriterTraceListener", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_Tools() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_Tools", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_TraceSource() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_TraceSource", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Diagnostics_Tracing() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Diagnostics_Tracing", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Drawing_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Drawing_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Dynamic_Runtime() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Dynamic_Runtime", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Globalization() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Globalization", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Globalization_Calendars() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Globalization_Calendars", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Globalization_Extensions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Globalization_Extensions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Interactive_Async() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Interactive_Async", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_Compression() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_Compression", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_Compression_ZipFile() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_Compression_ZipFile", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_FileSystem() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_FileSystem", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_FileSystem_DriveInfo() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_FileSystem_DriveInfo", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_FileSystem_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_FileSystem_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_FileSystem_Watcher() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_FileSystem_Watcher", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_IsolatedStorage() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_IsolatedStorage", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_MemoryMappedFiles() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_MemoryMappedFiles", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_Pipes() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_Pipes", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_IO_UnmanagedMemoryStream() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_IO_UnmanagedMemoryStream", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Linq() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Linq", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Linq_Expressions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Linq_Expressions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Linq_Parallel() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Linq_Parallel", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Linq_Queryable() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Linq_Queryable", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_Http() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_Http", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_NameResolution() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_NameResolution", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_NetworkInformation() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_NetworkInformation", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_Ping() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_Ping", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_Requests() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_Requests", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_Security() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_Security", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_Sockets() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_Sockets", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_WebHeaderCollection() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_WebHeaderCollection", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_WebSockets() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_WebSockets", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Net_WebSockets_Client() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Net_WebSockets_Client", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_ObjectModel() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_ObjectModel", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Reflection() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Reflection", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Reflection_Extensions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Reflection_Extensions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Reflection_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Reflection_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Resources_Reader() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Resources_Reader", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Resources_ResourceManager() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Resources_ResourceManager", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Resources_Writer() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Resources_Writer", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_CompilerServices_Unsafe() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_CompilerServices_Unsafe", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_CompilerServices_VisualC() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_CompilerServices_VisualC", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Extensions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Extensions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Handles() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Handles", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_InteropServices() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_InteropServices", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_InteropServices_RuntimeInformation() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_InteropServices_RuntimeInformation", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Numerics() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Numerics", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Serialization_Formatters() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Serialization_Formatters", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Serialization_Json() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Serialization_Json", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Serialization_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Serialization_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Runtime_Serialization_Xml() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Runtime_Serialization_Xml", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Claims() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Claims", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Cryptography_Algorithms() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Cryptography_Algorithms", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Cryptography_Csp() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Cryptography_Csp", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Cryptography_Encoding() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Cryptography_Encoding", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Cryptography_Primitives() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Cryptography_Primitives", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Cryptography_X509Certificates() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Cryptography_X509Certificates", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_Principal() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_Principal", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Security_SecureString() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Security_SecureString", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Text_Encoding() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Text_Encoding", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Text_Encoding_Extensions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Text_Encoding_Extensions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Text_RegularExpressions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Text_RegularExpressions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_Overlapped() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_Overlapped", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_Tasks() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_Tasks", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_Tasks_Extensions() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_Tasks_Extensions", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_Tasks_Parallel() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_Tasks_Parallel", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_Thread() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_Thread", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_ThreadPool() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_ThreadPool", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Threading_Timer() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Threading_Timer", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_ValueTuple() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_ValueTuple", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Xml_ReaderWriter() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Xml_ReaderWriter", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Xml_XDocument() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Xml_XDocument", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Xml_XmlDocument() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Xml_XmlDocument", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Xml_XmlSerializer() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Xml_XmlSerializer", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Xml_XPath() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Xml_XPath", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property System_Xml_XPath_XDocument() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("System_Xml_XPath_XDocument", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to .\.cert\TestStudent.exe.
        '''</summary>
        Friend ReadOnly Property TestStudent_exe() As String
            Get
                Return ResourceManager.GetString("TestStudent_exe", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
