Imports AxPDFtoolkitX

Public Class StartTests
    <Fact>
    Public Sub LicenceDialogThenMainWindowWithFiveTabsReachingTheComponent()
        ' Starts with a licence key, so the licence dialog is passed before the main window is
        ' checked.
        Dim form As Form = Driver.Start("any key")
        Driver.Run(Sub()
                       Assert.True(form.Visible)
                       Dim tabs As TabControl = Driver.Find(Of TabControl)(form, "tsAllFeatures")
                       ' The tab captions must appear in exactly this order.
                       Assert.Equal({"Document Management", "Page Management", "Form Fields", "Annotations", "View/Print"},
                                    tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
                       ' No document is loaded at start.
                       Assert.False(Driver.Find(Of AxgtPDFDocumentX)(form, "PDFDoc").IsLoaded)
                       form.Close()
                   End Sub)
    End Sub
End Class
