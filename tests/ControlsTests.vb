' The toolbar, and the VB6 control arrays, as the program's forms drive them.
Public Class ControlsTests
    <Fact>
    Public Sub TheToolbarRunsOnlyWhatTheShownWindowOffers()
        Run(Sub()
                StartIn(CstEnglish)
                Forms.frmMain.cmdReports.PerformClick()
                Pump()
                Dim bar As ToolStrip = Forms.MDIMain.Toolbar1
                Assert.True(bar.Visible)
                Assert.Equal("Main Menu", bar.Items(0).ToolTipText)
                bar.Items(6).PerformClick() ' Find: not offered on the reports screen
                Pump()
                ' Whether Find ran is judged by the absence of an open frmFind, not by a message.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Name = "frmFind")
                bar.Items(0).PerformClick() ' Main Menu
                Pump()
                Assert.True(Forms.frmMain.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AControlArrayHandsItsEventTheIndexOfTheControl()
        Run(Sub()
                StartIn(CstEnglish)
                Forms.frmMain.cmdReports.PerformClick()
                Pump()
                ' Setting Checked raises CheckedChanged through the RadioButtonArray with the
                ' button as sender. Index n picks report n+1, so 3 gives "report04", and checking
                ' index 1 afterwards shows each change rewrites strReport.
                Forms.frmSltReport.opbChoix(3).Checked = True
                Assert.Equal("report04", strReport)
                Forms.frmSltReport.opbChoix(1).Checked = True
                Assert.Equal("report02", strReport)
            End Sub)
    End Sub
End Class
