Namespace My.Resources
    
    '''<summary>
    '''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
    Friend Class Resource

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BluePelvevo3000.Resource", GetType(Resource).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_ATENCION() As String
            Get
                Return ResourceManager.GetString("MSG_ATENCION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_BTFAIL() As String
            Get
                Return ResourceManager.GetString("MSG_BTFAIL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_BTNEW() As String
            Get
                Return ResourceManager.GetString("MSG_BTNEW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEFAULT1_0() As String
            Get
                Return ResourceManager.GetString("MSG_DEFAULT1_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEFAULT1_1() As String
            Get
                Return ResourceManager.GetString("MSG_DEFAULT1_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEFAULT1_2() As String
            Get
                Return ResourceManager.GetString("MSG_DEFAULT1_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEFAULT1_3() As String
            Get
                Return ResourceManager.GetString("MSG_DEFAULT1_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEFAULT2() As String
            Get
                Return ResourceManager.GetString("MSG_DEFAULT2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEFAULT3() As String
            Get
                Return ResourceManager.GetString("MSG_DEFAULT3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_DEVICENOTREADY() As String
            Get
                Return ResourceManager.GetString("MSG_DEVICENOTREADY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_LAPRANGO() As String
            Get
                Return ResourceManager.GetString("MSG_LAPRANGO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_OUT() As String
            Get
                Return ResourceManager.GetString("MSG_OUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_READFAIL() As String
            Get
                Return ResourceManager.GetString("MSG_READFAIL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_UNLOCK_1() As String
            Get
                Return ResourceManager.GetString("MSG_UNLOCK_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_UNLOCK_2() As String
            Get
                Return ResourceManager.GetString("MSG_UNLOCK_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_WRITEFAIL() As String
            Get
                Return ResourceManager.GetString("MSG_WRITEFAIL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STR_COPILOT() As String
            Get
                Return ResourceManager.GetString("STR_COPILOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STR_PILOT() As String
            Get
                Return ResourceManager.GetString("STR_PILOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STR_RADIO() As String
            Get
                Return ResourceManager.GetString("STR_RADIO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_READ() As String
            Get
                Return ResourceManager.GetString("TXT_READ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Busca un recurso adaptado de tipo System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property unlock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unlock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
