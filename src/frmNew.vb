' Declares the designer half of a Windows Forms window, holding its label, combo box, buttons,
' check box, tooltip and many grid text columns as event-wired fields. The constructor calls
' InitializeComponent, and Dispose releases the component container before the base form. A reload
' flag, two auto-complete lists and an integer-keyed ID dictionary are created with each form
' instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even if disposing the container throws.
        Try
            ' When disposing is False, the managed container is left alone; the null check covers
            ' a form whose container was never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class attach to these
    ''' controls, and reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnAg1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnAge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnAgeU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnCO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnOccu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmbPresPoint As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents clpID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnNam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnMob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnAge1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clvDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnDx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnDD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnAddr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnEMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnSex1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clvID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkPreview As System.Windows.Forms.CheckBox
    Friend WithEvents btnSend As System.Windows.Forms.Button

    ''' <summary>
    ''' Field initializers run before the constructor body, so this is already True when
    ''' InitializeComponent runs.
    ''' </summary>
    Dim _suppressReload As Boolean = True
    ''' <summary>
    ''' Each form gets its own empty collection.
    ''' </summary>
    Dim acFilter As New AutoCompleteStringCollection
    Dim _nameSuggestions As New AutoCompleteStringCollection
    ''' <summary>
    ''' Keyed by integer, so adding an ID that is already present with Add throws, while assigning
    ''' through the indexer replaces the stored value.
    ''' </summary>
    Private _matchingIds As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)


    ''' <summary>
    ''' Fields above are initialized before this call runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
