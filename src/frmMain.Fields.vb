Option Strict On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Variables "
    Private _ignoreComboChange As Boolean = False
    Private _isAutoComplete As Boolean = True
    Private _isFiltering As Boolean = True
    Private _hasChanges As Boolean = False
    Private _siteUrls As New Dictionary(Of String, String)
    Private _addressSource As New AutoCompleteStringCollection
    Private _doseSource As New AutoCompleteStringCollection
    Private _complaintSource As New AutoCompleteStringCollection
    Private _currentTab As Byte = 0
    Private _patientId As Integer = 0
    Private _visitId As Integer = 0
    Private _visitDate As String = String.Empty
    Private _wordTable As New DataTable
    Private _isEditing As Boolean = False
    Private _idleTicks As Integer = 0
    Private _briefTable As New DataTable
#End Region

#Region " Constructor "
    Public Sub New()
        InitializeComponent()
        ' Under Mono a form that first takes its MdiParent in its own Load leaves a window behind
        ' that raises ObjectDisposedException without end once the form is closed. Taken here,
        ' before any window exists, the same assignment in Load changes nothing.
        MdiParent = frmMDI
    End Sub
#End Region

#Region " Dispose "
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is true, not on the finalizer path.
            ' _components stays Nothing unless a container was assigned.
            If (disposing AndAlso _components IsNot Nothing) Then
                _components.Dispose()
            End If
        Finally
            ' This sits in Finally so base form cleanup still runs even when disposing a component
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

End Class ' frmMain
