Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DiagSol.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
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

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Aide() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Aide", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property angle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("angle", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Annuler() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Annuler", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Aperçu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Aperçu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property azimut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("azimut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Calc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Comment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Comment", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Fermer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fermer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Fermer1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fermer1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property hauteur() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hauteur", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property Imprimer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Imprimer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property masque() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("masque", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property OK2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OK2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''  Recherche un(e) Bitmap localisé(e).
        ''' </summary>
        Friend ReadOnly Property tracer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tracer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
