' Computes count, sum, average, minimum, maximum and standard deviation for one column of an ADO
' recordset, and shows them in text boxes. On load it fills the field list in name-search mode,
' disables the calling window and sets the captions in the chosen language. Choosing a field plays
' an animation while Proc_calculate walks a clone of the chosen recordset three times. Done
' re-enables the caller, restores its toolbar, menu and help, and closes this form.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class FrmCalcul
	Inherits System.Windows.Forms.Form

    '********************  Description                             ************************************
    '***************************************************************************************************
    '    This form is used to calculate basic statistics
    '    such as average, sum, etc given a set of numbers.
    '***************************************************************************************************

    Public Sub Proc_lablEnglish()
        ' Called from Load when Language is not CstFrancais, so it must set the same controls as
        ' Proc_lablFrancais.
        Text = "Calculate Statistics"
        lblField.Text = "Field:"
        LblCount.Text = "Count:"
        LblSum.Text = "Sum:"
        LblMin.Text = "Minimum:"
        LblAverage.Text = "Average:"
        lblMax.Text = "Maximum:"
        lblstdrDiv.Text = "Standard Deviation:"
        cmdDone.Text = "Done"
    End Sub

    Public Sub Proc_lablFrancais()
        Text = "Calculer"
        lblField.Text = "Champ:"
        LblCount.Text = "Compte:"
        LblSum.Text = "Somme:"
        LblMin.Text = "Valeur minimale:"
        LblAverage.Text = "Moyenne:"
        lblMax.Text = "Valeur maximale:"
        lblstdrDiv.Text = "Écart type:"
        cmdDone.Text = "Terminer"
    End Sub

    ''' <summary>
    ''' Neither branch runs when the list is empty, and a strFenetre value other than the two shown
    ''' skips the calculation. The animation is stopped and the status panel cleared in every case.
    ''' </summary>
    Private Sub cmbField_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbField.SelectedIndexChanged
        'when a numable field is selected
        ModGlobal.Proc_AfficheMessage_Wait()
        proc_play()
        If cmbField.Items.Count > 0 Then
            If strFenetre = "NameSearch" Then
                Proc_calculate(RecFmNS4)
            ElseIf strFenetre = "Chart" Then
                Proc_calculate(TabRecChart(numRecorCalcul))
            End If
        End If
        proc_stop()
        MDIMain.StatusBar1.Panels.Item(1).Text = ""
    End Sub

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        ' Re-enables whichever window Load disabled, so this test must match the branch in Load.
        If StrFenCalculer = "recherche par nom" Then
            frmNameSearch4.Enabled = True
            Proc_ActiveToolBar(frmNameSearch4)
            Proc_ActiveMenu(frmNameSearch4)
            Proc_ActiveHelp(frmNameSearch4)
        Else
            formOptionChart.Enabled = True
            formChart.Enabled = True
            Proc_ActiveToolBar(frmChart)
            Proc_ActiveMenu(frmChart)
            Proc_ActiveHelp(frmChart)
        End If
        MDIMain.mnufind.Enabled = True
        MDIMain.Toolbar1.Buttons.Item(7).Image = 17
        MDIMain.mnuCalculate.Enabled = True
        Close()
    End Sub

    Private Sub FrmCalcul_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Hosting the form in MDIMain keeps it inside the main window.
            MdiParent = MDIMain
            Dim j As Short

            If StrFenCalculer = "recherche par nom" Then
                cmbField.Items.Clear()
                ' Keeps fields that are not adVarWChar and whose names contain none of lamx, lamy,
                ' lat or long, ignoring case. For example, a field named Latitude is dropped
                ' because it contains "lat".
                For j = 0 To RecFmNS4.Fields.Count - 1
                    If Not RecFmNS4.Fields(j).Type = ADODB.DataTypeEnum.adVarWChar And InStr(1, RecFmNS4.Fields(j).Name, "lamx", CompareMethod.Text) = 0 And _
                    InStr(1, RecFmNS4.Fields(j).Name, "lamy", CompareMethod.Text) = 0 And InStr(1, RecFmNS4.Fields(j).Name, "lat", CompareMethod.Text) = 0 And _
                    InStr(1, RecFmNS4.Fields(j).Name, "long", CompareMethod.Text) = 0 Then
                        cmbField.Items.Add(RecFmNS4.Fields(j).Name)
                    End If

                Next
                ' Setting the index raises SelectedIndexChanged, so the first field's statistics
                ' are computed as soon as the form loads.
                If cmbField.Items.Count > 0 Then cmbField.SelectedIndex = 0
                ' The caller stays disabled until cmdDone_Click re-enables it.
                frmNameSearch4.Enabled = False
            Else
                formOptionChart.Enabled = False
                formChart.Enabled = False
            End If

            'For largets schreen
            If BoolLargTxt = True Then cmdDone.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            If Language = CstFrancais Then
                Proc_lablFrancais()
            Else
                Proc_lablEnglish()
            End If
            Proc_ActiveToolBar(Me)
            Proc_ActiveMenu(Me)
            Proc_ActiveHelp(Me)
        Catch erreur As Exception
            ' Any failure during load closes the form through the Done handler, which also
            ' restores the caller.
            cmdDone_Click(cmdDone, New System.EventArgs())
        End Try
    End Sub

    ''' <summary>
    ''' Works on a clone so that rec can be closed at once. If Open throws, the clone is still taken
    ''' and rec is still closed.
    ''' </summary>
    Public Sub Proc_calculate(ByRef rec As ADODB.Recordset)

        Dim total As Double, AVERAGE As Double, standardDeviation As Double, count1 As Double
        Dim field1 As String
        Dim maxi As Double, min1 As Double, curValue As Double
        Dim recordset1 As ADODB.Recordset


        Try
            rec.Open()
            recordset1 = rec.Clone()
            rec.Close()
        Catch erreur As Exception
            recordset1 = rec.Clone()
            rec.Close()
        End Try

        If StrFenCalculer = "recherche par nom" Then
            field1 = cmbField.Text
        Else
            ' Outside name-search mode, the displayed name is mapped to a column name by
            ' Func_find_name_column.
            field1 = Func_find_name_column((cmbField.Text))
        End If
        Dim mValue As Object

        ' For an empty recordset the text boxes keep their old values and only the clone is
        ' closed.
        If recordset1.RecordCount > 0 Then
            count1 = recordset1.RecordCount
            maxi = Double.MinValue
            recordset1.MoveFirst()
            ' First pass: a null counts as 0 toward both total and maxi. A value that will not
            ' convert to Double clears every box and exits.
            Try
                Do While Not recordset1.EOF
                    If StrFenCalculer = "recherche par nom" Then
                        mValue = recordset1.Fields(field1).Value
                    Else
                        mValue = recordset1.Fields(field1).Value
                    End If
                    If IsDBNull(mValue) Then
                        curValue = 0
                    Else
                        curValue = mValue
                    End If
                    If curValue > maxi Then
                        maxi = curValue
                    End If
                    total = curValue + total
                    recordset1.MoveNext()
                Loop
            Catch erreur As Exception
                txtCount.Text = ""
                txtSum.Text = ""
                txtAve.Text = ""
                txtAve.Text = ""
                txtMin.Text = ""
                txtMax.Text = ""
                txtStdDiv.Text = ""
                txtStdDiv.Text = ""
                recordset1.Close()
                recordset1 = Nothing
                Exit Sub
            End Try

            ' Second pass: the minimum starts at maxi, and a null is replaced by maxi so it never
            ' lowers the minimum, while count1 drops by one. With the values 4, null, 10 this
            ' gives total 14, maxi 10, count1 2 and min1 4.
            min1 = maxi
            recordset1.MoveFirst()

            Do While Not recordset1.EOF
                If StrFenCalculer = "recherche par nom" Then
                    mValue = recordset1.Fields(field1).Value
                Else
                    mValue = recordset1.Fields(field1).Value
                End If
                If IsDBNull(mValue) Then
                    curValue = maxi
                    count1 = count1 - 1
                Else
                    curValue = mValue
                End If
                If curValue < min1 Then
                    min1 = curValue
                End If
                recordset1.MoveNext()
            Loop

            ' The average divides by the non-null count, so in the example 14 / 2 = 7. If every
            ' value is null, this is 0 / 0, which gives NaN.
            AVERAGE = total / count1
            recordset1.MoveFirst()
            ' Third pass: the squared deviations of non-null values are summed and divided by
            ' count1, which is the population form. In the example, (4−7)² + (10−7)² = 18, 18 / 2
            ' = 9, and the square root is 3.
            Do While Not recordset1.EOF
                mValue = recordset1.Fields(field1).Value
                If Not IsDBNull(mValue) Then
                    curValue = mValue
                    standardDeviation = standardDeviation + (curValue - AVERAGE) * (curValue - AVERAGE)
                End If
                recordset1.MoveNext()
            Loop

            standardDeviation = System.Math.Sqrt(standardDeviation / count1)
            recordset1.MoveFirst()
            txtCount.Text = count1
            txtSum.Text = total
            txtAve.Text = AVERAGE
            ' The format rounds to two decimals, so 7 shows as 7.00.
            txtAve.Text = VB6.Format(txtAve.Text, "######.00")
            txtMin.Text = min1
            txtMax.Text = maxi
            txtStdDiv.Text = standardDeviation
            txtStdDiv.Text = VB6.Format(txtStdDiv.Text, "######.00")
        End If
        recordset1.Close()
        recordset1 = Nothing
    End Sub

    Private Sub proc_play()
        Try
            ' Download.avi is loaded from the application folder. Errors are swallowed so that a
            ' missing file does not stop the calculation.
            Anim.Open(My.Application.Info.DirectoryPath & "\" & "Download.avi")
            Anim.Visible = True
            Anim.Play()
        Catch erreur As Exception
        End Try
    End Sub

    Private Sub proc_stop()
        Try
            ' Errors are ignored here too, so the handler always reaches the status bar reset.
            Anim.Stop()
            Anim.Visible = False
        Catch erreur As Exception
        End Try
    End Sub
End Class
