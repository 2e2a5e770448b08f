''' <summary>
''' Dual-list picker that moves chart export fields between an "available" list view and a
''' "selected" list view, using buttons or double-clicks. Each moved entry carries its text plus its
''' second column (SubItems(1)), so both lists must keep at least two columns. The selected list's
''' contents are left on the form for its caller. A shared flag reports whether the user confirmed a
''' non-empty choice. The French and English label routines are picked on load from the global
''' language setting.
''' </summary>
Friend Class frmSetFieldsChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loop counter shared by every move routine instead of a local, so these routines must not run
    ''' nested within one another.
    ''' </summary>
    Private intComp As Short

    Public Sub Proc_LabelEnglish()
        lblSelectfield.Text = "Available Fields:"
        lblSorted.Text = "Selected Fields:"
        cmdOk.Text = "OK"
        cmdCancel.Text = "Cancel"
        Me.Text = "Export Fields"
    End Sub
    Public Sub Proc_LabelFrancais()

        lblSelectfield.Text = "Champs disponibles:"
        lblSorted.Text = "Champs sélectionnés:"
        cmdOk.Text = "OK"
        cmdCancel.Text = "Annuler"
        Me.Text = "Exporter"
        ' Only the French routine renames the column headers; the English one leaves them as set
        ' in the designer.
        ColumnHeader1.Text = "Champs"
        ColumnHeader2.Text = "Champs"

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Cancel always clears the shared choice flag before closing, whatever was selected.
        bolChampsChoisie = False

        Me.Close()

        Call Proc_ActiveHelp(frmChart)
    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click

        ' An empty selection leaves the flag unchanged rather than forcing it to False, so it
        ' keeps any earlier value.
        If listSelctFields2.Items.Count <> 0 Then
            bolChampsChoisie = True
        End If

        ' Hiding instead of closing keeps the form instance, and with it the selected list,
        ' available after OK.
        Me.Hide()

        Call Proc_ActiveHelp(frmChart)
    End Sub

    Private Sub frmSetFieldsChart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Attaches as a child of the main MDI window before the labels and help are set up.
        Me.MdiParent = MDIMain

        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If

        Call Proc_ActiveHelp(Me)

    End Sub

    Private Sub cmdDeSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeSelect.Click
        Call Proc_DeSelect()
    End Sub
    Public Sub Proc_DeSelect()
        Dim I, count As Short
        Dim ListCol As System.Windows.Forms.ListViewItem
        Dim arrRows() As String

        If listSelctFields2.Items.Count > 0 Then

            ' One slot per item plus spares; every slot starts as the string "0", and marks an
            ' item not chosen for removal.
            count = listSelctFields2.Items.Count + 1
            ReDim arrRows(count)

            For intComp = 0 To count
                arrRows(intComp) = CStr(0)
            Next intComp

            ' Selected rows are copied to the available list, and their text is recorded at the
            ' same index. Removal waits for the next loop so indices stay stable during this scan.
            For intComp = 0 To listSelctFields2.Items.Count - 1
                If listSelctFields2.Items(intComp).Selected = True Then
                    ListCol = listAvaibleFields2.Items.Add(listSelctFields2.Items(intComp).Text)
                    ListCol.SubItems.Add(listSelctFields2.Items(intComp).SubItems.Item(1))
                    arrRows(intComp) = listSelctFields2.Items(intComp).Text
                End If
            Next intComp

            ' Each recorded text removes the first row with matching text, then restarts the scan.
            ' Example: with 3 rows and rows 0 and 2 selected, count is 4, arrRows(0) and
            ' arrRows(2) hold those texts, and two rows are removed.
            For I = 0 To count - 1
                For intComp = 0 To listSelctFields2.Items.Count - 1
                    If arrRows(I) = Me.listSelctFields2.Items(intComp).Text Then
                        listSelctFields2.Items.RemoveAt(intComp)
                        Exit For
                    End If
                Next intComp
            Next I
        End If

    End Sub

    Private Sub CmdDeSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDeSelectAll.Click

        Dim ListCol As System.Windows.Forms.ListViewItem

        ' Copies every row, second column included, and only then clears the source.
        For intComp = 0 To listSelctFields2.Items.Count - 1
            ListCol = listAvaibleFields2.Items.Add(listSelctFields2.Items(intComp).Text)
            ListCol.SubItems.Add(listSelctFields2.Items(intComp).SubItems.Item(1))
        Next intComp

        listSelctFields2.Items.Clear()

    End Sub

    Private Sub cmdSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelect.Click
        Call Proc_select()
    End Sub
    Public Sub Proc_select()
        Dim I, count As Short
        Dim ListCol As System.Windows.Forms.ListViewItem
        Dim arrRows() As String

        If listAvaibleFields2.Items.Count > 0 Then

            ' Mirrors the deselect routine in the other direction: it records the texts of
            ' selected available rows, copies them across, then removes them by matching text.
            count = listAvaibleFields2.Items.Count + 1
            ReDim arrRows(count)

            For intComp = 0 To count
                arrRows(intComp) = CStr(0)
            Next intComp

            For intComp = 0 To listAvaibleFields2.Items.Count - 1
                If listAvaibleFields2.Items(intComp).Selected = True Then
                    ListCol = listSelctFields2.Items.Add(listAvaibleFields2.Items(intComp).Text)
                    ListCol.SubItems.Add(listAvaibleFields2.Items(intComp).SubItems.Item(1))
                    arrRows(intComp) = listAvaibleFields2.Items(intComp).Text
                End If
            Next intComp

            For I = 0 To count - 1
                For intComp = 0 To listAvaibleFields2.Items.Count - 1
                    If arrRows(I) = Me.listAvaibleFields2.Items(intComp).Text Then
                        listAvaibleFields2.Items.RemoveAt(intComp)
                        Exit For
                    End If
                Next intComp
            Next I
        End If

    End Sub

    Private Sub cmdSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectAll.Click

        Dim ListCol As System.Windows.Forms.ListViewItem

        ' Moves all available rows to the selected list in their current order.
        For intComp = 0 To listAvaibleFields2.Items.Count - 1
            ListCol = listSelctFields2.Items.Add(listAvaibleFields2.Items(intComp).Text)
            ListCol.SubItems.Add(listAvaibleFields2.Items(intComp).SubItems.Item(1))
        Next intComp

        listAvaibleFields2.Items.Clear()

    End Sub

    ''' <summary>
    ''' Double-clicking either list runs the same routine as its arrow button, acting on the rows
    ''' currently selected.
    ''' </summary>
    Private Sub listAvaibleFields2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAvaibleFields2.DoubleClick
        Call Proc_select()
    End Sub

    Private Sub listSelctFields2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listSelctFields2.DoubleClick
        Call Proc_DeSelect()
    End Sub

End Class
