Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("valvaLia.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string: asked on leaving the screen saver after errors: view the log?.
        '''</summary>
        Friend ReadOnly Property strErrorLog() As String
            Get
                Return ResourceManager.GetString("strErrorLog", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string: the unit shown after the movement rate.
        '''</summary>
        Friend ReadOnly Property strTimeValue() As String
            Get
                Return ResourceManager.GetString("strTimeValue", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string: the notice shown on Add in demo mode.
        '''</summary>
        Friend ReadOnly Property strDemoVersion() As String
            Get
                Return ResourceManager.GetString("strDemoVersion", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string: the question asked before an entry is removed.
        '''</summary>
        Friend ReadOnly Property strConfirmRemove() As String
            Get
                Return ResourceManager.GetString("strConfirmRemove", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string: the address of the help page.
        '''</summary>
        Friend ReadOnly Property urlHelp() As String
            Get
                Return ResourceManager.GetString("urlHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string: the address of the upgrade page.
        '''</summary>
        Friend ReadOnly Property urlUpgrade() As String
            Get
                Return ResourceManager.GetString("urlUpgrade", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap: the Clear button's image.
        '''</summary>
        Friend ReadOnly Property _error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_error", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap: the Upgrade button's image.
        '''</summary>
        Friend ReadOnly Property services() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("services", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap: the Purchase button's image.
        '''</summary>
        Friend ReadOnly Property eventlogSuccessAudit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eventlogSuccessAudit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap: the logo shown when registered.
        '''</summary>
        Friend ReadOnly Property ccc_logo_tr100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ccc_logo_tr100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap: the screen saver's logo.
        '''</summary>
        Friend ReadOnly Property LORRELIA_logo_257() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LORRELIA_logo_257", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
