Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ORCA_SyogaiShien.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Hospital_Infomation_Get_Base() As String
            Get
                Return ResourceManager.GetString("Hospital_Infomation_Get_Base", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property kumamon0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kumamon0", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kumamon1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kumamon1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kumamon2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kumamon2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kumamon3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kumamon3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Patient_Byomei_Get_Base() As String
            Get
                Return ResourceManager.GetString("Patient_Byomei_Get_Base", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Patient_Get_Base() As String
            Get
                Return ResourceManager.GetString("Patient_Get_Base", resourceCulture)
            End Get
        End Property
    End Module

End Namespace
