Imports System.Reflection

''' <summary>The start, the title and the menus of the main window (Form2).</summary>
Public Class MainWindowTests
    <Fact>
    Sub Start_shows_Form2_default_instance_titled_with_version()
        UI.Run(Sub()
                   Dim app As New Global.functional_image.My.MyApplication()
                   ' OnCreateMainForm is invoked as application startup does, to see which form
                   ' the framework makes the main one.
                   GetType(Global.functional_image.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
                   Dim main As Form = app.ApplicationContext.MainForm
                   ' The main form must be the My.Forms default instance, because the tests and
                   ' UI.Main reach Form2 through it.
                   Assert.Same(Global.functional_image.My.MyProject.Forms.Form2, main)
                   main.Show()
                   Application.DoEvents()
                   Assert.Equal("functional_image 1.0", main.Text)
                   Assert.True(UI.Main().Button27.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Help_function_menu_opens_Form4()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   Dim dialog As Form = UI.Modal(Sub() form.関数ToolStripMenuItem.PerformClick())
                   Assert.IsType(Of Form4)(dialog)
                   Assert.Equal("関数説明", dialog.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Dev_team_menu_shows_message_titled_with_version()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   Dim dialog As Form = UI.Modal(Sub() form.開発チームToolStripMenuItem.PerformClick())
                   Assert.NotNull(dialog)
                   Assert.Equal(Global.functional_image.My.Resources.version, dialog.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Quit_menu_closes_main_window()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   ' Quitting disposes the window. My.Forms then builds a new default instance, so
                   ' UI.Main returns a different form.
                   form.終ToolStripMenuItem.PerformClick()
                   Assert.True(form.IsDisposed)
                   Assert.NotSame(form, UI.Main())
               End Sub)
    End Sub
End Class
