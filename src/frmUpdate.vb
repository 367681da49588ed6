''' <summary>
''' Form that either imports new drug records from a remote service into the local database or
''' checks whether a newer program version is published. On load, four dictionaries are filled from
''' the company, shape, drug and unit tables. UpdateDrug reads and extends those dictionaries, so
''' each name is looked up in the database at most once per form session. The update button picks a
''' routine from the checked radio button, and both routines report progress in lblDet and errors in
''' message boxes.
''' </summary>
Public Class frmUpdate

    ''' <summary>
    ''' Caches keyed by the record text UpdateDrug compares against (main name, company, shape name,
    ''' unit name), each holding the matching ID.
    ''' </summary>
    Dim DRug As New Dictionary(Of String, String)
    Dim ComP As New Dictionary(Of String, String)
    Dim Shape As New Dictionary(Of String, String)
    Dim Unit As New Dictionary(Of String, String)

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Disabled for the whole run. Re-enabling at the end is always reached because each
        ' routine catches its own exceptions.
        btnUpdate.Enabled = False
        Cursor = Cursors.WaitCursor
        AssignTextAndRefresh(lblDet, "           Done")


        If rbPrice.Checked = True Then
            UpdateDrug()
        End If

        If rbSoft.Checked = True Then
            CheckSoftwareUpdate()
        End If

        Cursor = Cursors.Default
        btnUpdate.Enabled = True
    End Sub

   
    Public Sub UpdateDrug()
        Try


            Dim DrugID As Long = ScalarLookup("", "DrugID", String.Empty)

            Dim txtCSV As String = FetchRemoteStatus("AllDrugs")
            ' Any reply other than the exact text CSVOK becomes the error message shown by the
            ' outer Catch.
            If txtCSV <> "CSVOK" Then Throw New Exception(txtCSV)

            AssignTextAndRefresh(lblDet, "Download Drugs List")

            ' Only rows with an ID above the value read into DrugID are requested, and ClientName
            ' is appended directly after that number.
            Dim GTable As String = RemoteServiceUrl & "SELECT DrugID,ComNam, MainName,DrugCode,ShapeNam, UnitTxt,MaxUnits,UnitNum,DAte, Price,Sales,AvrPrDKG,AvrPrM2,Barcode,DrugLoc FROM DrugInfo " & _
                                    "WHERE DrugID>" & DrugID & "" & ClientName

            Dim data As String = DownloadPageToText(GTable, String.Empty, True, String.Empty, True, True)
            ' A reply containing this fixed marker is reported as a busy server, before the
            ' ClientKey check runs.
            If data.IndexOf("133008180392") <> -1 Then Throw New Exception("ONLINE SERVER IS BUSY" & LineBreak & "PLEASE CHECK AGAIN LATER")

            If data.IndexOf(ClientKey) = -1 Then Throw New Exception("FILE ERROR" & LineBreak & "Try again later")

            ' The payload is the text between the success and finished markers. An empty result is
            ' reported as a file error.
            Dim DrugV As String = ExtractBetween(data, 0, _
            "Success|S|0", "Finished|F|True", String.Empty, False, False, False)
            If DrugV = String.Empty Then Throw New Exception("FILE ERROR" & LineBreak & "Try again later")


            Dim Adrugs() As String = DrugV.Split("|")

            AssignTextAndRefresh(lblDet, "Check Prices")

            RecordIndex = 0
            ' Each record spans ten fields: PassIndex += 9 plus the loop's own step of 1 moves to
            ' the next record, so fields 0 to 9 are read, then 10 to 19. A short final record
            ' raises an index exception, which ends the import after the rows already written.
            For PassIndex = 0 To Adrugs.Length - 1
                ' Field 0 is parsed with the invariant culture, so a non-numeric ID throws. Field
                ' 6 fills both Barcode and UnitTxt.
                ExecuteCommand("Insert into DrugInfo (DrugID,MainName,DrugName,Barcode,UnitNam,ComName,DrugCode,UnitTxt,MaxUnits,ShapeNam) VALUES (" & _
                        Long.Parse(Adrugs(PassIndex).Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture) & ",'" & SqlText(Adrugs(PassIndex + 1)) & "','" & SqlText(Adrugs(PassIndex + 2)) & "','" & SqlText(Adrugs(PassIndex + 6)) & "','" & SqlText(Adrugs(PassIndex + 3)) & "','" & SqlText(Adrugs(PassIndex + 4)) & "','" & SqlText(Adrugs(PassIndex + 5)) & "','" & SqlText(Adrugs(PassIndex + 6)) & "','" & SqlText(Adrugs(PassIndex + 7)) & "','" & SqlText(Adrugs(PassIndex + 8)) & _
                        "')")
                ' Counts only records whose insert succeeded, for the final message.
                RecordIndex += 1
                AssignTextAndRefresh(lblDet, "Update " & Adrugs(PassIndex + 2))

                Dim nCom As Integer
                ' On a cache miss the ID is read first, then cached, then a Compan row is inserted
                ' with the same text as code and name.
                If ComP.ContainsKey(Adrugs(PassIndex + 4)) = False Then
                    nCom = ExecuteInsertAndGetId("Select ComID from Compan Where ComCod='" & SqlText(Adrugs(PassIndex + 4)) & "'")
                    ComP.Add(Adrugs(PassIndex + 4), nCom)
                    ExecuteCommand("Insert into Compan (ComCod, ComNam) VALUES ('" & SqlText(Adrugs(PassIndex + 4)) & "', '" & SqlText(Adrugs(PassIndex + 4)) & "')")
                Else
                    nCom = ComP.Item(Adrugs(PassIndex + 4))
                End If


                Try
                    ' Applies to every row whose ComID is still NULL. If it throws, only the shape
                    ' text is set on rows already linked to this company.
                    ExecuteCommand("Update DrugInfo Set ComID=" & nCom & ",Shape='" & SqlText(Adrugs(PassIndex + 9)) & "' Where ComID Is NULL")
                Catch ex As Exception
                    ExecuteCommand("Update DrugInfo Set Shape='" & SqlText(Adrugs(PassIndex + 9)) & "' Where ComID=" & nCom)
                End Try


                Dim nDrug As Integer
                If DRug.ContainsKey(Adrugs(PassIndex + 1)) = False Then
                    nDrug = ExecuteInsertAndGetId("Select DrugID from DrugInfo Where MainName='" & SqlText(Adrugs(PassIndex + 1)) & "'")
                    DRug.Add(Adrugs(PassIndex + 1), nDrug)
                Else
                    nDrug = DRug.Item(Adrugs(PassIndex + 1))
                End If


                Dim nShape As Integer
                If Shape.ContainsKey(Adrugs(PassIndex + 8)) = False Then
                    nShape = ExecuteInsertAndGetId("Select ShapeID from DrugShape Where ShapeNam='" & SqlText(Adrugs(PassIndex + 8)) & "'")
                    Shape.Add(Adrugs(PassIndex + 8), nShape)
                Else
                    nShape = Shape.Item(Adrugs(PassIndex + 8))
                End If

                ' Errors here and in the next two statements are swallowed, so one failed link
                ' does not stop the import.
                Try
                    ExecuteCommand("Update DrugInfo Set ComID=" & nCom & ",ShapeID=" & nShape & " Where ShapeID Is NULL")
                Catch ex As Exception
                End Try

                Try
                    ExecuteCommand("Insert into DrugCom (DrugNam, ComID, DrugID) VALUES ('" & SqlText(Adrugs(PassIndex + 2)) & "', '" & nCom & "', '" & nDrug & "')")
                Catch ex As Exception
                End Try


                Dim nUnit As Integer
                If Unit.ContainsKey(Adrugs(PassIndex + 3)) = False Then
                    nUnit = ExecuteInsertAndGetId("Select UnitID from DrugUnit Where UnitNam='" & SqlText(Adrugs(PassIndex + 3)) & "'")
                    Unit.Add(Adrugs(PassIndex + 3), nUnit)
                Else
                    nUnit = Unit.Item(Adrugs(PassIndex + 3))
                End If


                Try
                    ExecuteCommand("Update DrugInfo Set ComID=" & nCom & ",UnitID=" & nUnit & ",UnitTxt='" & SqlText(Adrugs(PassIndex + 6)) & "',MaxUnits='" & SqlText(Adrugs(PassIndex + 7)) & "' Where UnitID Is NULL")
                Catch ex As Exception
                End Try

                ' Half a second per record, so 100 records add about 50 seconds.
                WaitMilliseconds(500)

                PassIndex += 9
            Next

            MsgBox("Update Finished " & LineBreak & RecordIndex & " Medicine" & vbCrLf & vbCrLf & _
                    "Medicine Database, Prices and Barcode updated", MsgBoxStyle.Information)
            lblDet.Text = "Update Finished "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles single quotes so the value fits inside a quoted SQL literal, e.g. O'Neil becomes
        ' O''Neil.
        Return Replace(value, "'", "''")
    End Function

    Private Sub frmUpdate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
   
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub CheckSoftwareUpdate()
        Try
            Dim page As String = DownloadPageToText("http://updates.example/version.txt", String.Empty, True, String.Empty, True, False)
            ' Val reads the leading number of the text between the first two pipes, e.g. |2.5|
            ' gives 2.5. Empty or non-numeric text gives 0, which is reported as a file error.
            Dim version As Single = CSng(Val(String.Empty & ExtractBetween(page, 0, "|", "|", String.Empty, False, False, False)))
            If version = 0 Then Throw New Exception("FILE ERROR" & LineBreak & "Try again later")

            If version > ClientVersion Then
                If MsgBox("New version " & version & " is available." & LineBreak & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
                    ' Answering No leaves before the status label is set. Yes only falls through
                    ' to it.
                    Exit Sub
                End If
            Else
                MsgBox("You have the latest version", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        lblDet.Text = "Check Finished"
    End Sub

 
    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The caches are filled here, so they exist before any update click reads them.
        LoadDictionaryPairs(ComP, "SELECT ComID,ComName From Compan")
        LoadDictionaryPairs(Shape, "SELECT ShapeID,ShapeNam From DrugShape")
        LoadDictionaryPairs(DRug, "SELECT DrugID,MainName From DrugInfo")
        LoadDictionaryPairs(Unit, "SELECT UnitID,UnitNam From DrugUnit")
    End Sub
End Class
