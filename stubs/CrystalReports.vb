' Stand-in for the Crystal Reports engine (CrystalDecisions.*), which can't be had here. It renders
' nothing: it only holds what it is given (parameter values, section colours, object positions,
' fonts, texts and colours, margins and paper size) so that these can be read back. It has no
' report file, so it can't know a report's sections and objects in advance: a section asked for
' by position, or an object asked for by a name it does not know yet, is made on first use and
' kept.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            If Not DataDefinition.ParameterFields.Contains(name) Then DataDefinition.ParameterFields.Add(New ParameterField(name))
            DataDefinition.ParameterFields(name).CurrentValue = value
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class Sections
        Private ReadOnly _items As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Do While _items.Count <= index
                    _items.Add(New Section)
                Loop
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class Section
        Public ReadOnly Property SectionFormat As New SectionFormat
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class SectionFormat
        Public Property BackgroundColor As Color
    End Class

    Public Class ReportObjects
        Private ReadOnly _items As New Dictionary(Of String, ReportObject)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                If Not _items.ContainsKey(name) Then _items.Add(name, New ReportObject)
                Return _items(name)
            End Get
        End Property
    End Class

    ' Without the report file the stand-in can't tell a field from a text or a line, so one
    ' ReportObject holds all their values, and FieldObject, TextObject and LineObject are the
    ' views the callers take of it.
    Public Interface FieldObject
        Property Left As Integer
        Property Top As Integer
        Property Width As Integer
        Sub ApplyFont(ByVal font As Font)
    End Interface

    Public Interface TextObject
        Property Text As String
        Property Width As Integer
        Sub ApplyFont(ByVal font As Font)
    End Interface

    Public Interface LineObject
        Property Right As Integer
        Property LineColor As Color
    End Interface

    Public Class ReportObject
        Implements FieldObject, TextObject, LineObject

        Public Property Left As Integer Implements FieldObject.Left
        Public Property Top As Integer Implements FieldObject.Top
        Public Property Width As Integer Implements FieldObject.Width, TextObject.Width
        Public Property Right As Integer Implements LineObject.Right
        Public Property Text As String Implements TextObject.Text
        Public Property LineColor As Color Implements LineObject.LineColor
        Public Property Font As Font

        Public Sub ApplyFont(ByVal font As Font) Implements FieldObject.ApplyFont, TextObject.ApplyFont
            Me.Font = font
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
    End Class

    ' Parameter fields in the order they were first set, by position or by name.
    Public Class ParameterFieldDefinitions
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Global.CrystalDecisions.Shared.IParameterField)

        Protected Overrides Function GetKeyForItem(ByVal item As Global.CrystalDecisions.Shared.IParameterField) As String
            Return item.Name
        End Function
    End Class

    Friend Class ParameterField
        Implements Global.CrystalDecisions.Shared.IParameterField

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements Global.CrystalDecisions.Shared.IParameterField.Name
        Public Property CurrentValue As Object Implements Global.CrystalDecisions.Shared.IParameterField.CurrentValue
    End Class

    Public Class PrintOptions
        Public Property PaperSize As Integer
        Public ReadOnly Property PageMargins As Global.CrystalDecisions.Shared.PageMargins

        Public Sub ApplyPageMargins(ByVal margins As Global.CrystalDecisions.Shared.PageMargins)
            _PageMargins = margins
        End Sub
    End Class
End Namespace

Namespace Global.CrystalDecisions.Shared

    Public Interface IParameterField
        ReadOnly Property Name As String
        Property CurrentValue As Object
    End Interface

    ' Margins in twips.
    Public Structure PageMargins
        Public ReadOnly Left As Integer
        Public ReadOnly Top As Integer
        Public ReadOnly Right As Integer
        Public ReadOnly Bottom As Integer

        Public Sub New(ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
    End Structure

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String
    End Interface

    ' The stand-in caches nothing; this is only the time CachedReportSource.CacheTimeOut reports.
    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ' A plain viewer: it lists the parameter values of the report it is given.
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control

        Private _reportSource As Object

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim report = TryCast(_reportSource, Global.CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report Is Nothing Then Exit Sub
            Dim top As Single = 0
            For Each parameter In report.DataDefinition.ParameterFields
                e.Graphics.DrawString(parameter.Name & ": " & Convert.ToString(parameter.CurrentValue), Font, System.Drawing.Brushes.Black, 0, top)
                top += Font.Height
            Next
        End Sub
    End Class
End Namespace
