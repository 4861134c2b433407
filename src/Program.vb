''' <summary>
''' The start: in the ERP the shell's menu opens this module's top-level windows; here one small
''' menu window does, creating each window as the module's own callers create it.
''' </summary>
Public Module Program

    <STAThread>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(MenuForm())
    End Sub

    Public Function MenuForm() As Form
        Dim menu As New Form With {.Text = "QuaveRex", .Width = 300, .Height = 420}
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        menu.Controls.Add(panel)
        Dim add = Sub(text As String, open As Func(Of Form))
                      Dim button As New Button With {.Text = text, .Width = 260}
                      AddHandler button.Click, Sub() open().Show()
                      panel.Controls.Add(button)
                  End Sub
        add("Servis Listesi", Function() New FrmListService(False))
        add("Yeni Servis", Function() Cleared(New FrmService()))
        add("Servis Hareketleri", Function() New FrmListServiceHar(False))
        add("Hareket Parçaları", Function() New FrmListHarPar())
        add("Servis Haritası", Function() New FrmDashboardService())
        add("Arıza Tanımları", Function() Cleared(New FrmArizaTan()))
        add("Ekip Tanımları", Function() New FrmEkipTan())
        add("Araç Tanımları", Function() New FrmAracTan())
        add("Gönderi Tipleri", Function() New FrmGonderiTan())
        add("Servis Kategorileri", Function() Cleared(New FrmKategoriTan()))
        add("Seri Numaraları", Function() Cleared(New FrmSeriNoTan()))
        Return menu
    End Function

    ''' <summary>Clears a window for a new record, as its callers do before showing it.</summary>
    Private Function Cleared(form As Object) As Form
        form.Yeni()
        Return form
    End Function

End Module
