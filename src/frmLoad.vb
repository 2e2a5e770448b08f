''' <summary>
''' Shows a list of saved queries and lets the user open one, or delete and undelete entries, before
''' returning to another form. On load, a serialized index file is read into the shared QueriesSave.
''' Each named row whose file still exists is listed with its name, description and path. Delete
''' moves the selected row into the ListRecall buffer, which UnDelete can restore from. OK first
''' removes the buffered files from disk, then calls proc_Open. proc_Open deserializes the selected
''' query file, checks its title, copies its saved selections into shared variables and shows
''' frmNameSearch4.
''' </summary>
Friend Class frmLoad
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Next free slot in ListRecall: Delete writes there and then increments it, while OK and
	''' UnDelete reset it to 0.
	''' </summary>
	Dim intLigne As Short
	''' <summary>
	''' Holds rows 0 to 50 of name, description and path for rows removed from the list but not yet
	''' deleted from disk; slots fill contiguously from 0.
	''' </summary>
	Dim ListRecall(50, 2) As String
	''' <summary>
	''' Receives each item added to ListView2 so its description and path sub-items can be appended.
	''' </summary>
	Dim lView As New ListViewItem("temp")
	Dim trapError As String
	Dim SortAssend As Boolean
	Dim lvwColumnSorter As listviewColumnSorter
    ''' <summary>
    ''' Check1 is hidden at load, so this re-sort only happens if it is shown elsewhere.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        If ListView2.Items.Count > 0 Then
            If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
                ListView2.Sort()
                ListView2.Refresh()
            Else
                ListView2.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties buffer slots 1 to 50 so OK will not delete those files, then shows frmMain and
    ''' closes this form.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        Dim i As Short
        For i = 1 To 50
            ListRecall(i, 0) = ""
            ListRecall(i, 1) = ""
            ListRecall(i, 2) = ""
        Next i
        Proc_afficheFenêtre(frmMain)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Moves at most one selected row per click from the list into the deletion buffer.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim a As Short
        Dim MaxLigneList As Short

        If ListView2.Items.Count = 0 Then Exit Sub
        '======================================================
        MaxLigneList = intLigne
        ' For example, with intLigne at 2 the selected row goes into slot 2 and intLigne becomes
        ' 3.
        For a = 0 To ListView2.Items.Count - 1
            If ListView2.Items.Item(a).Selected = True Then
                ListRecall(intLigne, 0) = ListView2.Items.Item(a).Text
                ListRecall(intLigne, 1) = ListView2.Items.Item(a).SubItems(1).Text
                ListRecall(intLigne, 2) = ListView2.Items.Item(a).SubItems(2).Text
                ' After RemoveAt the following items shift down, so the loop exits at once instead
                ' of reading a changed index.
                ListView2.Items.RemoveAt(a)
                intLigne = intLigne + 1
                Exit For
            End If
        Next a

        '=====================================================
        cmdDelete.Enabled = False
        ' The net effect leaves UnDelete and OK enabled, while Delete waits until a new selection
        ' is made in ListView2_Click.
        CndRecall.Enabled = False
        cmdOk.Enabled = True
        CndRecall.Enabled = True
    End Sub
    ''' <summary>
    ''' Commits the pending deletions first, then opens the selected query, or closes the form if
    ''' the list is empty.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click

        Dim i As Short
        Dim objFileSystem, objFile As Object
        Dim blnDelete As Boolean = False
        Try

            ' Walks the buffer from slot 0 and deletes each path through a
            ' Scripting.FileSystemObject COM object, stopping at the first empty path since slots
            ' fill in order. If a delete throws, the catch shows the message and intLigne is not
            ' reset.
            For i = 0 To 50
                If Not ListRecall(i, 2) = "" Then
                    objFileSystem = CreateObject("Scripting.FileSystemObject")
                    objFile = CreateObject("Scripting.FileSystemObject")
                    objFile = objFileSystem.GetFile(ListRecall(i, 2))
                    objFile.Delete()
                    ListRecall(i, 2) = ""
                    blnDelete = True
                    CndRecall.Enabled = False
                Else
                    Exit For
                End If
            Next i
            intLigne = 0
            ' The query index is refreshed only when at least one file was actually deleted.
            If blnDelete = True Then Proc_updateTabQueries()


            If ListView2.Items.Count > 0 Then


                Dim a As Short
                ' The first selected row triggers proc_Open, while unselected rows before it
                ' disable OK, so with no selection the form stays open.
                For a = 0 To ListView2.Items.Count - 1
                    If ListView2.Items.Item(a).Selected = True Then
                        proc_Open()
                        Exit For
                    Else
                        cmdOk.Enabled = False
                    End If
                Next a


            Else
                ' With no rows left, the index is refreshed and the user is returned to frmMain.
                Proc_updateTabQueries()
                Me.Close()
                Proc_afficheFenêtre(frmMain)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Restores buffered rows to the list, then empties the whole buffer.
    ''' </summary>
    Private Sub CndRecall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CndRecall.Click
        Dim i As Short

        For i = 0 To 50
            ' A row is restored only if its file still exists, so a row whose file is gone is
            ' dropped when the buffer is cleared below.
            If Not ListRecall(i, 0) = "" And System.IO.File.Exists(ListRecall(i, 2)) Then
                lView = ListView2.Items.Add(ListRecall(i, 0))
                lView.SubItems.Add(ListRecall(i, 1))
                lView.SubItems.Add(ListRecall(i, 2))

            End If
        Next i
        For i = 0 To 50
            ListRecall(i, 0) = ""
            ListRecall(i, 1) = ""
            ListRecall(i, 2) = ""
        Next i

        intLigne = 0
        CndRecall.Enabled = False
        cmdDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds the list from the saved index and sets labels and fonts before showing the form.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim b As Short
        Dim objStream As System.IO.FileStream
        Dim objFFormat As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim i, c As Short


        Check1.Visible = False

        For i = 0 To ListView2.Items.Count - 1
            If Not System.IO.File.Exists(ListView2.Items.Item(i).SubItems(2).Text) Then
                ListView2.Items.RemoveAt(i)
            End If
        Next i

        ' The form stays hidden while it is populated and is made visible before EndUpdate.
        Me.Visible = False
        Me.MdiParent = MDIMain
        Proc_ActiveHelp((Me))
        If BoolLargTxt = True Then
            CndRecall.Font = New Font("Tahoma", 7, FontStyle.Regular Or FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            cmdDelete.Font = New Font("Tahoma", 7, FontStyle.Regular Or FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            cmdCancel.Font = New Font("Tahoma", 7, FontStyle.Regular Or FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            cmdOk.Font = New Font("Tahoma", 7, FontStyle.Regular Or FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        End If
        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If

        intLigne = 0
        c = FreeFile()
        b = 1

        ' Opens the index at the application directory plus PathQuery and deserializes it into the
        ' shared QueriesSave; there is no Try here, so a read failure escapes this handler.
        objStream = New System.IO.FileStream(My.Application.Info.DirectoryPath & PathQuery, System.IO.FileMode.Open)
        objFFormat = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        QueriesSave = CType(objFFormat.Deserialize(objStream), Enregistrement1)

        objStream.Close()
        ListView2.BeginUpdate()
        ' Rows of TabQueries hold name, description and path; the bound stops one short of UBound,
        ' so with UBound 50 only rows 0 to 49 are read.
        For i = 0 To UBound(QueriesSave.TabQueries) - 1

            ' A named row whose file is missing is skipped but the loop continues, while the first
            ' unnamed row ends it.
            If Not QueriesSave.TabQueries(i, 0) = "" And System.IO.File.Exists(QueriesSave.TabQueries(i, 2)) Then
                lView = ListView2.Items.Add(QueriesSave.TabQueries(i, 0))
                lView.SubItems.Add(QueriesSave.TabQueries(i, 1))
                lView.SubItems.Add(QueriesSave.TabQueries(i, 2))

            ElseIf QueriesSave.TabQueries(i, 0) = "" Then

                Exit For

            End If
        Next i
        ' Action buttons stay disabled until a row is clicked.
        cmdDelete.Enabled = False
        CndRecall.Enabled = False
        cmdOk.Enabled = False
        Me.Visible = True
        ' Ended once the form shows: Mono lays the list out again then, else its column headers stay hidden.
        ListView2.EndUpdate()

    End Sub

    ''' <summary>
    ''' Unlike the French version, this does not set the column header texts.
    ''' </summary>
    Public Sub Proc_LabelEnglish()

        Me.Text = "Load Query"
        cmdOk.Text = "OK"
        cmdCancel.Text = "Cancel"
        CndRecall.Text = "UnDelete"
        cmdDelete.Text = "Delete"
        lblSelect.Text = "Select one of the previously saved Queries:"
        Check1.Text = "Sort"
    End Sub
    Public Sub Proc_LabelFrancais()

        Me.Text = "Charger une interrogation"
        cmdOk.Text = "OK"
        cmdCancel.Text = "Annuler"
        CndRecall.Text = "Récupérer"
        cmdDelete.Text = "Supprimer"
        lblSelect.Text = "Choisir une des interrogations sauvegardées antérieurement:"
        ListView2.Columns(0).Text = "Nom"
        ListView2.Columns(1).Text = "Description"
        ListView2.Columns(2).Text = "Chemin"
        Check1.Text = "Trier"
    End Sub
    ''' <summary>
    ''' Loads the selected query file and hands its saved state to frmNameSearch4, or rejects the
    ''' file.
    ''' </summary>
    Public Sub proc_Open()

        Dim file_name As String
        Dim j As Short
        Dim n As Short
        Dim i As Short
        Dim objStream As System.IO.FileStream
        Dim objFFormat As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        file_name = ""
        n = FreeFile()
        j = 1
        ' Resets all 26 flags, indexes 0 to 25, of the shared VerifTabRecordeset before a query is
        ' loaded.
        For i = 0 To 25
            VerifTabRecordeset(i) = False
        Next i
        Dim z As Short
        ' After Exit For, z keeps the index of the selected row, which the invalid-file branch
        ' later removes.
        For z = 0 To ListView2.Items.Count - 1
            If ListView2.Items.Item(z).Selected = True Then
                file_name = ListView2.Items.Item(z).SubItems(2).Text
                Exit For
            End If
        Next z

        ' Nothing happens when no row is selected.
        If file_name = "" Then Exit Sub
        ' Starts the wait animation, whose errors are ignored inside proc_play.
        proc_play()
        Try
            objStream = New System.IO.FileStream(file_name, System.IO.FileMode.Open)
            objFFormat = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' The formatter consults this binder to resolve the type names stored in the stream.
            objFFormat.Binder = New QueryFileBinder
            EnrSave = CType(objFFormat.Deserialize(objStream), Enregistrement)

            objStream.Close()
            ' The title characters are turned into a string and trimmed; any other value means the
            ' file is not a valid query, so its row is removed, the index is rewritten and frmMain
            ' is shown.
            If Not Trim(New String(EnrSave.strTitle)) = "Prirolix" Then

                If Language = CstFrancais Then
                    MsgBox("SVP Verifier le chemin d'accés", MsgBoxStyle.Critical)
                Else
                    MsgBox("Please Check Access Path", MsgBoxStyle.Critical)
                End If

                ListView2.Items.RemoveAt(z)
                Proc_updateTabQueries()

                Proc_afficheFenêtre(frmMain)
                Me.Close()
                Exit Sub
            Else
                Proc_AfficheMessage_Wait()
                OpenQuery = True

                ' Switches the interface to the language saved in the file, not the current
                ' setting.
                If Trim(New String(EnrSave.strLangue)) = CstFrancais Then
                    Proc_changeLangueFrancais()
                    Proc_labelTable_Fra()
                Else
                    Proc_changeLangueEnglich()
                    Proc_labelTable_Eng()
                End If
                ' Restores the saved selections, trimmed, into shared variables before
                ' frmNameSearch4 is shown.
                strOrder = Trim(New String(EnrSave.frmNM3_Order))
                strCondition = Trim(New String(EnrSave.frmNM3_cond))
                strSelectedName = Trim(New String(EnrSave.FrmNS1_strSelectedName))
                strSelectedProv = Trim(New String(EnrSave.FrmNS1_strSelectedProv))
                strSelctedCode = Trim(New String(EnrSave.FrmNS1_strSelctedCode))
                strSelectedName_niv1 = Trim(New String(EnrSave.FrmNS1_strSelectedName_niv1))
                intSelectedLevel = EnrSave.FrmNS1_strSelectedLevel
                intSelectedLowerLevel = Trim(EnrSave.FrmNs2_optSel)
                strSelectedName_niv2 = Trim(New String(EnrSave.frmNM2_strSelectTableName))
                Proc_updateTabQueries()

                Me.Close()
                Proc_afficheFenêtre(frmNameSearch4)
            End If

        Catch ex As Exception
            ' objStream is still Nothing if the FileStream constructor itself threw.
            If Not objStream Is Nothing Then objStream.Close()
            Proc_error_fatal()
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' OK and Delete become enabled only while some row is selected, so clicking empty space
    ''' disables them again.
    ''' </summary>
    Private Sub ListView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.Click
        cmdOk.Enabled = False
        cmdDelete.Enabled = False
        If ListView2.Items.Count > 0 Then
            Dim a As Short
            For a = 0 To ListView2.Items.Count - 1
                If ListView2.Items.Item(a).Selected = True Then

                    cmdOk.Enabled = True
                    cmdDelete.Enabled = True
                    Exit For
                End If
            Next a
        End If
    End Sub
    Private Sub ListView2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView2.ColumnClick
        If e.Column = lvwColumnSorter.SortColumn Then
            'This is clicked on the same column as the last time so toggle order.
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            'Always sort new column in ascending order.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        'Perform sorting with new sort options
        ListView2.Sort()
    End Sub
    ''' <summary>
    ''' Opens the query directly, without the pending deletions that OK would commit.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        proc_Open()

    End Sub
    ''' <summary>
    ''' Plays Download.avi from the application directory in Anim, and any failure is swallowed so
    ''' opening a query never stops on it.
    ''' </summary>
    Private Sub proc_play()

        Try
            Anim.Open(My.Application.Info.DirectoryPath & "\Download.avi")
            Anim.Visible = True

            Anim.Play()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Stops the animation started by proc_play, ignoring any error.
    ''' </summary>
    Private Sub proc_stop()

        Try
            Anim.Stop()

        Catch ex As Exception

        End Try

    End Sub
End Class
