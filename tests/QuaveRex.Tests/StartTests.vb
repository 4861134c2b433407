Imports ObredexCommon.Obredex.Editors

Public Class StartTests
    Public Sub New()
        TestServer.Start()
    End Sub

    <Fact>
    Public Sub EachMenuButtonOpensItsWindowWithNoError()
        Using menu = QuaveRex.Program.MenuForm()
            menu.Show()
            Dim buttons = menu.Controls(0).Controls.OfType(Of Button)().ToList()
            Assert.Equal(11, buttons.Count)
            For Each button In buttons
                Dim before = Application.OpenForms.Count
                button.PerformClick()
                Application.DoEvents()
                Assert.Equal(before + 1, Application.OpenForms.Count)
                Dim opened = Application.OpenForms(Application.OpenForms.Count - 1)
                Assert.Empty(Messages.Said)
                opened.Close()
            Next
        End Using
    End Sub
End Class
