Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("VallaZa.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property background As Bitmap = ResourceManager.GetObject("background")
        Friend ReadOnly Property cancel As Bitmap = ResourceManager.GetObject("cancel")
        Friend ReadOnly Property cancel_white As Bitmap = ResourceManager.GetObject("cancel_white")
        Friend ReadOnly Property house As Bitmap = ResourceManager.GetObject("house")
        Friend ReadOnly Property plus As Bitmap = ResourceManager.GetObject("plus")
        Friend ReadOnly Property plus_white As Bitmap = ResourceManager.GetObject("plus_white")
        Friend ReadOnly Property settings As Bitmap = ResourceManager.GetObject("settings")
        Friend ReadOnly Property settings_white As Bitmap = ResourceManager.GetObject("settings_white")
    End Module
End Namespace
