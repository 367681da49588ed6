Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

''' <summary>
''' A RichTextBox that can draw its own formatted text onto a printed page. Call PrintPage from a
''' PrintPage handler, feeding each returned index back in as the next charFrom until the end of the
''' text.
''' </summary>
Public NotInheritable Class PrintableRichTextBox
    Inherits RichTextBox
    ''' <summary>
    ''' The Ansi alias is harmless here because every argument is a handle, a number or a pointer,
    ''' never a string.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "USER32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wm As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    'return as last char
    Public Function PrintPage(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        ' Specify which characters to print
        Dim cRange As New PrintRange
        ' Despite the field names these hold character positions, not page numbers, because the
        ' structure is passed as the range of characters to format.
        cRange.FirstPage = charFrom
        cRange.LastPage = charTo

        Dim fmtRange As FormatRange
        Dim hdc As IntPtr
        Dim lParam As IntPtr

        ' Margin and page bounds arrive in hundredths of an inch, and the message expects twips,
        ' so each value is multiplied by 14.4. A 100 margin (one inch) becomes 1440.
        Dim rectPage As PageRect ' full page
        Dim rectMargins As PageRect ' page margins

        ' Set up rectangle according to margins in TWIP units
        ' (1440 TWIPs to the inch).
        rectMargins.Top = CInt(e.MarginBounds.Top * 14.4)
        rectMargins.Bottom = CInt(e.MarginBounds.Bottom * 14.4)
        rectMargins.Left = CInt(e.MarginBounds.Left * 14.4)
        rectMargins.Right = CInt(e.MarginBounds.Right * 14.4)

        rectPage.Top = CInt(e.PageBounds.Top * 14.4)
        rectPage.Bottom = CInt(e.PageBounds.Bottom * 14.4)
        rectPage.Left = CInt(e.PageBounds.Left * 14.4)
        rectPage.Right = CInt(e.PageBounds.Right * 14.4)

        ' The device context stays locked until ReleaseHdc, and the Graphics object must not be
        ' drawn on in between.
        hdc = e.Graphics.GetHdc

        fmtRange.PrintRange = cRange ' Indicate character from to character to
        fmtRange.HdcSource = hdc ' Use the same DC for measuring and rendering
        fmtRange.HdcTarget = hdc
        fmtRange.MarginBounds = rectMargins ' Indicate area of page to print on
        fmtRange.PageBounds = rectPage ' Indicate size of whole page

        Dim res As IntPtr = IntPtr.Zero
        Dim wpar As IntPtr = IntPtr.Zero

        ' Use EM_FORMATRANGE to format the printing page
        wpar = New IntPtr(1)

        ' Allocate memory for the FormatRange struct and
        ' store the FormatRange struct there.
        lParam = IntPtr.Zero

        ' SendMessage takes a raw pointer, so the structure is copied to unmanaged memory. False
        ' is passed because the fresh block holds no earlier structure to free.
        lParam = Marshal.AllocCoTaskMem(Marshal.SizeOf(fmtRange))
        Marshal.StructureToPtr(fmtRange, lParam, False)

        ' &H439 is EM_FORMATRANGE, and wParam 1 makes it render rather than only measure. It
        ' returns the index of the first character that did not fit, which is where the next page
        ' starts.
        res = SendMessage(Me.Handle, &H439, wpar, lParam)

        Marshal.FreeCoTaskMem(lParam)
        ' This must pair with GetHdc before the printing pipeline uses the Graphics object again.
        e.Graphics.ReleaseHdc(hdc)
        Return res.ToInt32
    End Function

    ''' <summary>
    ''' This has the same layout as a Win32 RECT and holds twips here.
    ''' </summary>
    Private Structure PageRect
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    Private Structure PrintRange
        Public FirstPage As Integer
        Public LastPage As Integer
    End Structure

    ''' <summary>
    ''' Field order and types must match the native FORMATRANGE layout, or the control reads the
    ''' wrong memory.
    ''' </summary>
    Private Structure FormatRange
        Public HdcSource As IntPtr
        Public HdcTarget As IntPtr
        Public MarginBounds As PageRect
        Public PageBounds As PageRect
        Public PrintRange As PrintRange
    End Structure

End Class

Public NotInheritable Class CrystalReport
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' The setters ignore assigned values, so the report always loads from the fixed resource name.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return StringTable.GetString(609264624)
        End Get
        Set(ByVal value As String)
            '不执行任何操作
        End Set
    End Property


    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '不执行任何操作
        End Set
    End Property


    Public Overrides Property FullResourceName() As String
        Get
            Return StringTable.GetString(609264590)
        End Get
        Set(ByVal value As String)
            '不执行任何操作
        End Set
    End Property

    ''' <summary>
    ''' Sections are taken by zero-based position, so GetSection1 is index 0. These calls fail if
    ''' the report has fewer sections.
    ''' </summary>
    Public Function GetSection1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(0)
    End Function

    Public Function GetSection2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(1)
    End Function

    Public Function GetSection3() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(2)
    End Function

    Public Function GetSection4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(3)
    End Function

    Public Function GetSection5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(4)
    End Function

    Public Function GetSection6() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Return Me.ReportDefinition.Sections(5)
    End Function

    ''' <summary>
    ''' Parameter fields are taken by zero-based position, so GetParameterField1 is index 0.
    ''' </summary>
    Public Function GetParameterField1() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(0)
    End Function

    Public Function GetParameterField2() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(1)
    End Function

    Public Function GetParameterField3() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(2)
    End Function

    Public Function GetParameterField4() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(3)
    End Function

    Public Function GetParameterField5() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(4)
    End Function

    Public Function GetParameterField6() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(5)
    End Function

    Public Function GetParameterField7() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(6)
    End Function

    Public Function GetParameterField8() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(7)
    End Function

    Public Function GetParameterField9() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(8)
    End Function

    Public Function GetParameterField10() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(9)
    End Function

    Public Function GetParameterField11() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(10)
    End Function

    Public Function GetParameterField12() As Global.CrystalDecisions.Shared.IParameterField
        Return Me.DataDefinition.ParameterFields(11)
    End Function
End Class


<System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public NotInheritable Class CachedReportSource
    Inherits System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region " ICachedReport Interface "
    ''' <summary>
    ''' Gets a value indicating whether the report is a candidate for caching.
    ''' </summary>
    Public Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' This is always cacheable, and the setter ignores assigned values.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Sets a value indicating whether the report instance wants to use a shared database log on information.
    ''' when <p>true</p>, the Report Application Server(RAS) will apply the Database log on information associated with
    ''' the cached report to the instance that is being served to the client.
    ''' when <p>false</p>, the log on information will be obtained from the instance itself.
    ''' </summary>
    Public Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' This is always False, so logon information comes from each report instance itself.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Sets the length of time a report instance is cached
    ''' </summary>
    Public Property CacheTimeOut() As System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)

        End Set
    End Property

    ''' <summary>
    '''  Create an instance of the ReportDocument object that represents the report.
    ''' </summary>
    Public Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a fresh report. Copying Site places it in the same container as this
        ' component.
        Dim rpt As New CrystalReport
        rpt.Site = Me.Site
        Return rpt
    End Function


    ''' <summary>
    ''' Gets the unique cache Key
    ''' </summary>
    Public Function GetCustomizedCacheKey(ByVal rc As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request context, so no per-request key is built.
        Dim key As String = Nothing
        Return key
    End Function

#End Region
End Class
