' Lets the user choose the database file, the interface language and whether tooltips are
' disabled. Load closes frmMain, fills the path box from DataLocation.txt and records the language
' in effect at that moment. The language buttons switch the global language as soon as they are
' clicked. Cancel restores the recorded language and reconnects using the saved path. OK checks
' the file name, opens the Jet connection, rewrites DataLocation.txt and shows frmMain again.
Option Strict Off
Option Explicit On

Imports System.IO
Friend Class FrmUserPref
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the first line read from DataLocation.txt, which is the saved database path.
    ''' </summary>
    Dim strChemin As String
    Dim intcomp As Short
    ''' <summary>
    ''' Records the language in effect when the form loaded, so Cancel can undo switches made by the
    ''' language buttons.
    ''' </summary>
    Dim ActuelLanguageEng As Boolean


    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click

        Dim strLocation As String

        Try
            ' If the dialog is dismissed without a choice, FileName keeps this preset, and the
            ' check after ShowDialog treats that as no selection.
            CommonDialog1Open.FileName = My.Application.Info.DirectoryPath & "\Data" & "\" & "Prirolix"
            If Language = CstFrancais Then
                CommonDialog1Open.Filter = " Base de données Prirolix|*.mdb"
            Else
                CommonDialog1Open.Filter = " Data Base Prirolix|*.mdb"
            End If
            CommonDialog1Open.FilterIndex = 1
            CommonDialog1Open.CheckFileExists = True
            CommonDialog1Open.CheckPathExists = True
            ' verify if the file existe and if the Path existe
            If CommonDialog1Open.CheckFileExists And CommonDialog1Open.CheckPathExists Then
                CommonDialog1Open.InitialDirectory = My.Application.Info.DirectoryPath & "\Data\"
            End If
            CommonDialog1Open.ShowDialog()

            strLocation = CommonDialog1Open.FileName
            ' An empty name or the unchanged preset leaves txtLocation as it was.
            If strLocation <> "" And strLocation <> My.Application.Info.DirectoryPath & "\Data" & "\" & "Prirolix" Then
                txtLocation.Text = strLocation
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        Dim FileNumber As Short

        ' We will change language
        If Language = CstFrancais Then
            ' The language handlers already changed the global Language, so it is reverted only
            ' when it differs from the load-time value. For example, the form loads in English and
            ' the user picks French: Language is now French, so Cancel sets it back to English.
            If ActuelLanguageEng Then
                Language = CstEnglish
                Proc_changeLangueEnglich()
            End If
        Else
            If Not ActuelLanguageEng Then
                Language = CstFrancais
                Proc_changeLangueFrancais()
            End If
        End If

        ' The file number is taken before the Try so the Catch can close it.
        FileNumber = FreeFile()
        Try
            ' Cancel ignores txtLocation and reconnects with the path already saved in the file.
            FileOpen(FileNumber, My.Application.Info.DirectoryPath & "\" & "DataLocation.txt", OpenMode.Input)
            strChemin = LineInput(FileNumber)
            FileClose(FileNumber)


            ConnZensanix = New ADODB.Connection
            ConnZensanix.Open("Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & strChemin & "  ;Extended Properties=" & Chr(39) & ";COUNTRY=0;CP=1252;LANGID=0x0409" & Chr(39) & ";Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Global Partial Bulk Ops=2")


            ' The form closes before frmMain is shown again, because Load closed it.
            Me.Close()

            Proc_afficheFenêtre(frmMain)
            Proc_ActiveMenu(frmMain)
            Proc_ActiveToolBar(frmMain)
            frmMain.Show()

        Catch ex As Exception
            ' Any failure while reading the path or opening the database opens frmCheckData
            ' instead of the main window.
            FileClose(FileNumber)
            Proc_afficheFenêtre(frmCheckData)
        End Try

    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click


        Dim strOSversion As String
        Dim FsFile As Object
        Dim FnewFile As Object

        ' The tooltip choice is stored at once, even if the location check below rejects the path.
        If ChkDisable.CheckState = System.Windows.Forms.CheckState.Checked Then
            DisableTooltips = True
        Else
            DisableTooltips = False
        End If
        Debug.Print(LCase(Microsoft.VisualBasic.Right(txtLocation.Text, 18)))
        ' Only the last 12 characters are compared, ignoring case. "C:\Data\PRIROLIX.MDB" passes,
        ' while "C:\Data\other.mdb" ends in "ta\other.mdb" and fails. Trailing spaces also make
        ' the check fail, because Trim runs after Right.
        If Trim(LCase(Microsoft.VisualBasic.Right(txtLocation.Text, 12))) <> "prirolix.mdb" Then
            Call Proc_verifDatalocation()
            txtLocation.Text = ""
            Exit Sub
        End If
        ConnZensanix = New ADODB.Connection

        Try
            strOSversion = Func_GetOSVersion()

            ConnZensanix.Open("Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & txtLocation.Text & " ;Extended Properties=" & Chr(39) & ";COUNTRY=0;CP=1252;LANGID=0x0409" & Chr(39) & ";Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Global Partial Bulk Ops=2")


            ' DataLocation.txt is rewritten only after the connection opens, so a path that fails
            ' to open never replaces the saved one.
            FsFile = CreateObject("Scripting.FileSystemObject")
            FnewFile = CreateObject("Scripting.FileSystemObject")
            If File.Exists(My.Application.Info.DirectoryPath & "\" & "DataLocation.txt") Then
                ' Attributes such as read-only are cleared so that the overwrite below can
                ' succeed.
                SetAttr(My.Application.Info.DirectoryPath & "\" & "DataLocation.txt", FileAttribute.Normal)
            End If
            FnewFile = FsFile.CreateTextFile(My.Application.Info.DirectoryPath & "\" & "DataLocation.txt", True)
            ' The path is written without a newline, and Load and Cancel read it back with
            ' LineInput.
            FnewFile.Write(txtLocation.Text)
            FnewFile.Close()
            Me.Close()

            Proc_afficheFenêtre(frmMain)
            Proc_ActiveMenu(frmMain)
            Proc_ActiveToolBar(frmMain)
            frmMain.Show()
        Catch ex As Exception
            ' On failure the form stays open with the path box cleared.
            MessageBox.Show(ex.Message)
            Call Proc_verifDatalocation()
            txtLocation.Text = ""
        End Try
        Exit Sub


    End Sub


    Private Sub FrmUserPref_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' frmMain is closed while preferences are edited, and OK or Cancel reopens it.
        frmMain.Close()
        Me.MdiParent = MDIMain

        Dim FileNumber As Short

        If Language = CstFrancais Then
            LblDataLocation.Text = "Emplacement des données:"
            cmdBrowse.Text = "Parcourir"
            lblLang.Text = "Langue:"
            ChkDisable.Text = "Désactiver les info-bulles"
            Me.Text = "Préférences"

            OptFrancais.Checked = True
            OptEnglish.Checked = False
            cmdCancel.Text = "Annuler"

            ActuelLanguageEng = False
        Else
            OptEnglish.Checked = True
            OptFrancais.Checked = False
            ActuelLanguageEng = True
        End If

        ' The checkbox is only ever set here, never cleared.
        If DisableTooltips Then
            ChkDisable.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        FileNumber = FreeFile()
        ' If DataLocation.txt is missing or empty, the location stays empty and Proc_ActiveHelp
        ' is skipped.
        Try
            FileOpen(FileNumber, My.Application.Info.DirectoryPath & "\" & "DataLocation.txt", OpenMode.Input)
            strChemin = LineInput(FileNumber)
            FileClose(FileNumber)
            txtLocation.Text = strChemin


            Proc_ActiveHelp(Me)
        Catch ex As Exception
            FileClose(FileNumber)
        End Try

    End Sub

    Private Sub OptEnglish_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptEnglish.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being checked, so
        ' only the newly checked button acts.
        If eventSender.Checked Then
            LblDataLocation.Text = "Data Location:"
            cmdBrowse.Text = "Browse"
            lblLang.Text = "Language:"
            ChkDisable.Text = "Disable The Tooltips"
            cmdCancel.Text = "Cancel"
            Me.Text = "User Preferences"
            ' This switches the global language immediately, and Cancel later reverts it by using
            ' ActuelLanguageEng.
            Proc_changeLangueEnglich()
        End If
    End Sub

    Private Sub OptFrancais_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptFrancais.CheckedChanged
        ' The same guard applies here, so only the newly checked French button relabels the form
        ' and switches the language.
        If eventSender.Checked Then
            LblDataLocation.Text = "Emplacement des données:"
            cmdBrowse.Text = "Parcourir"
            lblLang.Text = "Langue:"
            ChkDisable.Text = "Désactiver les Info-bulles"
            cmdCancel.Text = "Annuler"
            Me.Text = "Préférences"
            Proc_changeLangueFrancais()
        End If
    End Sub
End Class
