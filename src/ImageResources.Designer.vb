'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module ImageResources

    Private m_ResourceMan As Global.System.Resources.ResourceManager

    Private m_Culture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this module.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(m_ResourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable.GetString(609265439), GetType(ImageResources).Assembly)
            m_ResourceMan = temp
        End If
        Return m_ResourceMan
    End Function

    '''<summary>
    '''  Returns the culture used for all resource lookups of this module.
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return m_Culture
    End Function

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture for all
    '''  resource lookups of this module.
    '''</summary>
    Friend Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        m_Culture = value
    End Sub

    Friend Function Image01() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264873), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image02() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264895), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image03() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264838), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image04() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264841), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image05() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264858), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image06() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264808), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image07() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264769), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image08() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264788), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image09() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264737), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image10() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264758), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image11() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264762), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image12() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264717), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image13() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264723), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image14() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264678), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image15() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264682), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image16() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264646), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image17() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264663), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image18() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264668), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image19() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265135), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image20() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265139), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image21() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265095), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image22() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265098), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image23() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265063), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image24() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609246317), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image25() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265064), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image26() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265083), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image27() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265039), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image28() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265054), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image29() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264993), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image30() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609265010), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image31() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264968), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image32() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264933), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image33() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264938), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image34() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264955), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image35() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264904), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image36() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264921), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image37() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264364), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image38() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264382), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image39() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264334), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image40() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264347), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image41() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264301), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image42() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264319), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image43() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264256), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image44() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264272), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image45() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264238), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image46() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264240), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image47() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264193), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image48() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264212), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image49() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264218), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image50() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264161), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image51() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264180), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image52() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264134), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Function Image53() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject(StringTable.GetString(609264151), m_Culture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

End Module
