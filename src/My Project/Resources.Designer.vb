'------------------------------------------------------------------------------
' Ressources de l'application (My Project/Resources.resx) : textes str<n> et icônes ico<n>.
' Le programme lit les textes et les icônes par leur nom au moyen de ResourceManager ;
' seules les icônes lues par My.Resources ont ici une propriété.
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Dranotra.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ico181() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico181", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico191() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico191", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico221() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico221", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ico3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico3", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

    End Module

End Namespace
