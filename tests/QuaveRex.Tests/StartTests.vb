Imports ObredexCommon.Obredex.Editors

''' <summary>
''' Opens the main menu form and clicks each button on its first container in turn, checking that
''' exactly one new window opens with no message said, then closes it. The window types are
''' collected in click order and must match the expected list exactly, so adding, removing or
''' reordering a menu button changes this test.
''' </summary>
Public Class StartTests
    Public Sub New()
        TestServer.Start()
    End Sub

    <Fact>
    Public Sub EachMenuButtonOpensItsWindowWithNoError()
        Dim windows As New List(Of Type)
        Using menu = QuaveRex.Program.MenuForm()
            menu.Show()
            For Each button In menu.Controls(0).Controls.OfType(Of Button)()
                Dim before = Application.OpenForms.Count
                button.PerformClick()
                Application.DoEvents()
                Assert.Equal(before + 1, Application.OpenForms.Count)
                Dim opened = Application.OpenForms(Application.OpenForms.Count - 1)
                windows.Add(opened.GetType())
                Assert.Empty(Messages.Said)
                opened.Close()
            Next
        End Using
        Assert.Equal({GetType(FrmListService), GetType(FrmService), GetType(FrmListServiceHar), GetType(FrmListHarPar), GetType(FrmDashboardService),
                      GetType(FrmArizaTan), GetType(FrmEkipTan), GetType(FrmAracTan), GetType(FrmGonderiTan), GetType(FrmKategoriTan), GetType(FrmSeriNoTan)}, windows)
    End Sub
End Class
