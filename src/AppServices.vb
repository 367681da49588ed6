''' <summary>
''' Hands out the program's forms under the names the code asks for them by. Each is the form's
''' default instance, which is made anew once it has been disposed.
''' </summary>
Friend Module AppServices

    Private ReadOnly Provider As New FormProvider

    Public Function Forms() As FormProvider
        Return Provider
    End Function

    Public Function GetForms() As FormProvider
        Return Forms()
    End Function

    Friend NotInheritable Class FormProvider

        Public ReadOnly Property NewBoardForm As frmMQAdd
            Get
                Return My.Forms.frmMQAdd
            End Get
        End Property

        Public ReadOnly Property AddVendor As frmNickDList
            Get
                Return My.Forms.frmNickDList
            End Get
        End Property

        Public ReadOnly Property LoadVendor As frmSOpt
            Get
                Return My.Forms.frmSOpt
            End Get
        End Property

        Public ReadOnly Property ScanTablesForm As frmQAdd
            Get
                Return My.Forms.frmQAdd
            End Get
        End Property

        Public ReadOnly Property TableImportForm As frmNickEdit
            Get
                Return My.Forms.frmNickEdit
            End Get
        End Property

        Public ReadOnly Property GetDetailForm As frmSMS
            Get
                Return My.Forms.frmSMS
            End Get
        End Property

        Public ReadOnly Property ExportItems As frmPreview
            Get
                Return My.Forms.frmPreview
            End Get
        End Property

        Public ReadOnly Property ReplaceCodeForm As frmPreview
            Get
                Return ExportItems
            End Get
        End Property
    End Class
End Module
