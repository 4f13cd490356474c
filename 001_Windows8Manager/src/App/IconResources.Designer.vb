Option Strict On
Option Explicit On


Imports Windows8Manager
Namespace Global.App
    '''<summary>
    '''  Клас с ресурси със силни типа, за търсене на локализирани низове и т.н.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module IconResources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Връща внедрения от ResourceManager екземпляр, използван от този клас.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable.GetString(183851), GetType(IconResources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Презаписва текущото свойство CurrentUICulture на текущата нишка за всички
        '''  търсения на ресурси, използвайки класа с ресурси със силни типа.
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
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BackupActivation32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(183902), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cleaner48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(183939), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CloseButtonDown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(183958), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CloseButtonEnter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(183989), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CloseButtonNormal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184022), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Component32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184057), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ControlPanel32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184080), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Customization48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184109), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Desktop32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184140), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Disable32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184159), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран низ, подобен на .
        '''</summary>
        Friend ReadOnly Property DiskCheckIsCancel() As String
            Get
                Return ResourceManager.GetString("DiskCheckIsCancel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DiskImmunity32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184178), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Explorer32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184207), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FileSecurity32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184228), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Hacker32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184257), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HideDrive32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184274), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран низ, подобен на Auto.
        '''</summary>
        Friend ReadOnly Property LitteStr_Auto() As String
            Get
                Return ResourceManager.GetString("LitteStr_Auto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран низ, подобен на High.
        '''</summary>
        Friend ReadOnly Property LitteStr_High() As String
            Get
                Return ResourceManager.GetString("LitteStr_High", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран низ, подобен на Low.
        '''</summary>
        Friend ReadOnly Property LitteStr_Low() As String
            Get
                Return ResourceManager.GetString("LitteStr_Low", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LogonSecurity32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184297), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MinButtonDown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184328), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MinButtonEnter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184355), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MinButtonNormal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184384), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MiscUtilities48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184415), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MoveFolder32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184446), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NetWork32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184471), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Network48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184490), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Notification32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184509), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OneDrive32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184538), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OpenFolder32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184559), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Optimizer48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184584), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RemovableDrive32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184607), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран низ, подобен на .
        '''</summary>
        Friend ReadOnly Property Restore_Confirm() As String
            Get
                Return ResourceManager.GetString("Restore_Confirm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран низ, подобен на .
        '''</summary>
        Friend ReadOnly Property Save_Successful() As String
            Get
                Return ResourceManager.GetString("Save_Successful", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Security48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184640), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Shared32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184661), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Shutdown32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184678), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Speed32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184699), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Startup32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184714), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SysPersonality32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184733), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SysSecurity32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184766), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SysShare24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184793), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SystemInformation48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184814), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SystemRestore32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184853), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Taskbar32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184884), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TweakNetwork32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184903), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property UAC32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184932), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Updates32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184943), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Търси локализиран ресурс от тип System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property UserShare24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.GetString(184962), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
