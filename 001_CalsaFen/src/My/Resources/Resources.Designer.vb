Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CalsaFen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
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
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Impact() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Impact", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property impact_64x64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("impact_64x64", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property ralsanex() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ralsanex", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property makitalogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("makitalogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_CONFIRM_FILE_DELETE() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_FILE_DELETE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_CONFIRM_MODEL_NO_NO_MUTCH() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_MODEL_NO_NO_MUTCH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_CONFIRM_NEW_MODEL_NO_NO_MUTCH() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_NEW_MODEL_NO_NO_MUTCH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_CATEGOLY_INCONNECT() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_CATEGOLY_INCONNECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_COMMUNICATE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_COMMUNICATE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_CONVERT_CONDITION() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_CONVERT_CONDITION", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_FILE_DELETE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_FILE_DELETE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_FILE_MULTI_SELECT() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_FILE_MULTI_SELECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_FILENAME_EMPTY() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_FILENAME_EMPTY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_ID_EMPTY() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_ID_EMPTY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_INI_FILE_READ() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_INI_FILE_READ", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_INI_FILE_WRITE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_INI_FILE_WRITE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_INITIALIZE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_INITIALIZE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_INVALID_COMMAND() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_INVALID_COMMAND", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_INVALID_DATA() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_INVALID_DATA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_INVALID_FILENAME() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_INVALID_FILENAME", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_NO_FILE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_NO_FILE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_OUT_OF_RANGE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_OUT_OF_RANGE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_OUTPUT_FILE_COMPLETE() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_OUTPUT_FILE_COMPLETE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_RECTANGLE_POSITION() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_RECTANGLE_POSITION", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_REFLECT() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_REFLECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_SERIAL_NO_INVALID() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_SERIAL_NO_INVALID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_ERR_VERSION_MISMATCH() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_VERSION_MISMATCH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_DEVICE_DISCONNECT() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_DEVICE_DISCONNECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_FILE_DELETE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_FILE_DELETE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_FILE_READ_COMPLETE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_FILE_READ_COMPLETE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_FWD_LAST_PHASE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_FWD_LAST_PHASE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_FWD_REV_LAST_PHASE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_FWD_REV_LAST_PHASE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_MAINTENANCE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_MAINTENANCE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_REV_LAST_PHASE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_REV_LAST_PHASE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_INFO_WRITE_COMPLETE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_WRITE_COMPLETE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_TITLE() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property screw_64x64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("screw_64x64", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property version() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("version", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
