Imports System.Drawing.Printing

''' <summary>Printing: the preview, the page's scale, flat runs, page setup.</summary>
Public Class PrintingTests
    ''' <summary>Draws f, sets Ymax, then prints PrintDocument1 to a preview and returns its page.</summary>
    Private Shared Function Printed(ByVal f As String, Optional ByVal ymax As String = "200") As Bitmap
        Dim form As Form2 = DrawingTests.Drawn(f)
        ' Ymax is set after drawing, so the print handler must read TextBox2 when the page is
        ' printed.
        form.TextBox2.Text = ymax
        Dim document As PrintDocument = form.PrintDocument1
        Dim preview As New PreviewPrintController()
        Dim before As PrintController = document.PrintController
        ' PreviewPrintController renders the pages to in-memory images instead of a printer. The
        ' previous controller is put back so later prints are unaffected.
        document.PrintController = preview
        document.Print()
        document.PrintController = before
        Dim pages = preview.GetPreviewPageInfo()
        Assert.Single(pages)
        ' The page image is copied, so the returned Bitmap does not depend on the preview
        ' controller's own image.
        Return New Bitmap(pages(0).Image)
    End Function

    <Fact>
    Sub Print_menu_shows_preview_of_PrintDocument1()
        UI.Run(Sub()
                   Dim form As Form2 = DrawingTests.Drawn("x^2/100-50")
                   ' The formula changes after drawing, and fy(0) = 50 afterwards, so opening the
                   ' preview samples the current formula again.
                   form.tbfunc.Text = "50"
                   Dim dialog As Form = UI.Modal(Sub() form.印刷ToolStripMenuItem.PerformClick())
                   Assert.Same(form.PrintPreviewDialog1, dialog)
                   Assert.Same(form.PrintDocument1, form.PrintPreviewDialog1.Document)
                   Assert.Equal(50, fy(0))
               End Sub)
    End Sub

    <Fact>
    Sub Page_is_square_grid_scaled_to_paper_width()
        UI.Run(Sub()
                   Printed("x^2/100-50")
                   Dim width As Integer = UI.Main().PrintDocument1.DefaultPageSettings.PaperSize.Width
                   ' The printed drawing is square: both sides are the paper width less 40, with
                   ' the same mapping as on screen.
                   Assert.Equal(width - 40, wx)
                   Assert.Equal(width - 40, wy)
                   Assert.Equal(wx / 2, wx1)
                   Assert.Equal(350, fy(0), 9)
                   Assert.Equal(wx1 * 1.5, bfx(300), 2)
                   Assert.Equal(wy1 * 0.75, bfy(200), 2)
               End Sub)
    End Sub

    <Fact>
    Sub Flat_function_is_printed()
        UI.Run(Sub()
                   Dim page As Bitmap = Printed("50")
                   Dim curve As Integer = 0
                   For y = 0 To page.Height - 1
                       For x = 0 To page.Width - 1
                           Dim c As Color = page.GetPixel(x, y)
                           ' The curve is drawn with the red pen. Counting strongly red pixels
                           ' shows that a constant, with no rise or fall, still leaves a visible
                           ' line.
                           If c.R > 200 AndAlso c.G < 100 AndAlso c.B < 100 Then curve += 1
                       Next
                   Next
                   Assert.True(curve > 100, curve & " curve pixels")
               End Sub)
    End Sub

    <Fact>
    Sub Print_that_fails_shows_message_and_ends_the_page()
        UI.Run(Sub()
                   ' An empty Ymax makes printing fail. The handler shows a message titled with
                   ' the version instead of throwing out of Print.
                   Dim message As Form = UI.Modal(Sub() Printed("x", ""))
                   Assert.Equal(Global.functional_image.My.Resources.version, message.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Page_setup_menu_opens_dialog_on_PrintDocument1()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   Assert.NotNull(UI.Modal(Sub() form.印刷設定ToolStripMenuItem.PerformClick()))
                   Assert.Same(form.PrintDocument1, form.PageSetupDialog1.Document)
               End Sub)
    End Sub
End Class
