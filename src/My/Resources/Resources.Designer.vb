Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NameGenerator.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property American_names() As String
            Get
                Return ResourceManager.GetString("American_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property British_names() As String
            Get
                Return ResourceManager.GetString("British_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dutch_names() As String
            Get
                Return ResourceManager.GetString("Dutch_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property French_names() As String
            Get
                Return ResourceManager.GetString("French_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property German_names() As String
            Get
                Return ResourceManager.GetString("German_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Irish_names() As String
            Get
                Return ResourceManager.GetString("Irish_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Israeli_names() As String
            Get
                Return ResourceManager.GetString("Israeli_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Italian_names() As String
            Get
                Return ResourceManager.GetString("Italian_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Japanese_names() As String
            Get
                Return ResourceManager.GetString("Japanese_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Lebanese_names() As String
            Get
                Return ResourceManager.GetString("Lebanese_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Norwegian_names() As String
            Get
                Return ResourceManager.GetString("Norwegian_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Polish_names() As String
            Get
                Return ResourceManager.GetString("Polish_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Scottish_names() As String
            Get
                Return ResourceManager.GetString("Scottish_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spanish_names() As String
            Get
                Return ResourceManager.GetString("Spanish_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USA_names() As String
            Get
                Return ResourceManager.GetString("USA_names", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Welsh_names() As String
            Get
                Return ResourceManager.GetString("Welsh_names", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
