Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Intro_modul.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property demo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("demo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property logo_ohne() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo_ohne", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gesperrt() As String
            Get
                Return ResourceManager.GetString("gesperrt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property keinWeb() As String
            Get
                Return ResourceManager.GetString("keinWeb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Lizenzierung() As String
            Get
                Return ResourceManager.GetString("Lizenzierung", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nummerfalsch() As String
            Get
                Return ResourceManager.GetString("nummerfalsch", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nummerpasstnicht() As String
            Get
                Return ResourceManager.GetString("nummerpasstnicht", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property weiterDemo() As String
            Get
                Return ResourceManager.GetString("weiterDemo", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
