''' <summary>Drawing with 製図, zoom, クリア, the readout, the range boxes, the symbol buttons and Form1.</summary>
Public Class DrawingTests
    ''' <summary>Main window on the 一般形関数 tab with formula f and the default ranges, drawn.</summary>
    Friend Shared Function Drawn(ByVal f As String) As Form2
        Dim form As Form2 = UI.Main()
        form.functap1.SelectedTab = form.TabPage1
        form.tbfunc.Text = f
        form.tbx1.Text = "-200"
        form.tbx2.Text = "200"
        form.TextBox1.Text = "200"
        form.TextBox2.Text = "200"
        ' Zoom is shared module state, so it is reset here or an earlier test's zoom would change
        ' the pixel positions checked below.
        functionvalues.zoomout = 1
        ' Zeroing fy lets a test tell whether the drawing stopped early: a sample that is never
        ' reached keeps 0.
        Array.Clear(functionvalues.fy, 0, functionvalues.fy.Length)
        ' Button27 is the 製図 button, which samples the formula and fills fx, fy, bfx and bfy.
        form.Button27.PerformClick()
        Return form
    End Function

    <Fact>
    Sub Draw_samples_formula_and_maps_to_half_the_box()
        UI.Run(Sub()
                   Dim form As Form2 = Drawn("x^2/100-50")
                   ' The range -200..200 split into fgfs = 400 steps gives step 1, so sample i is
                   ' x = -200 + i and fx(0) = -200.
                   Assert.Equal(-200, fx(0))
                   ' At x = -200 the formula gives 40000/100 - 50 = 350, and at sample 200 (x = 0)
                   ' it gives -50.
                   Assert.Equal(350, fy(0), 9)
                   Assert.Equal(-50, fy(200), 9)
                   Assert.Equal(350, fy(fgfs), 9)
                   Assert.Equal(form.PictureBox1.Width / 2, wx1, 3)
                   ' Sample 300 is x = 100, half of the 200 half-range, so it lands at wx1 +
                   ' 0.5·wx1 = 1.5·wx1.
                   Assert.Equal(wx1 * 1.5, bfx(300), 2)
                   ' y = -50 with Ymax 200 gives wy1·(1 + (-50)/200) = 0.75·wy1, which is the
                   ' vertical map this test expects.
                   Assert.Equal(wy1 * 0.75, bfy(200), 2)
               End Sub)
    End Sub

    <Fact>
    Sub Parametric_tab_samples_X_and_Y_of_t()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   form.functap1.SelectedTab = form.TabPage2
                   form.tbtxfunc.Text = "100*cos(t/50)"
                   form.tbty.Text = "100*sin(t/50)"
                   form.tbt1.Text = "-200"
                   form.tbt2.Text = "200"
                   form.Button27.PerformClick()
                   ' On the parametric tab t takes the place of x: t(0) = -200, so X =
                   ' 100·cos(-200/50) = 100·cos(-4).
                   Assert.Equal(100 * Math.Cos(-4), fx(0), 9)
                   Assert.Equal(100 * Math.Sin(-4), fy(0), 9)
                   Assert.Equal(100 * Math.Sin(4), fy(fgfs), 9)
               End Sub)
    End Sub

    <Fact>
    Sub Zoom_buttons_and_wheel_double_and_halve()
        UI.Run(Sub()
                   Dim form As Form2 = Drawn("x")
                   ' The offset from the centre is measured so that the scaling by zoomout can be
                   ' checked apart from the box size.
                   Dim plain As Single = bfx(300) - wx1
                   ' Button29 doubles zoomout and redraws, so the offset doubles. Button31 halves
                   ' it, and two presses take 2 down to 0.5.
                   form.Button29.PerformClick()
                   Assert.Equal(2, zoomout)
                   Assert.Equal(plain * 2, bfx(300) - wx1, 2)
                   form.Button31.PerformClick()
                   form.Button31.PerformClick()
                   Assert.Equal(0.5, zoomout)
                   ' A wheel delta of -120 doubles the zoom (0.5 to 1) and +120 halves it (1 to
                   ' 0.5).
                   UI.Raise(form, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
                   Assert.Equal(1, zoomout)
                   UI.Raise(form, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
                   Assert.Equal(0.5, zoomout)
                   Assert.Equal(plain / 2, bfx(300) - wx1, 2)
               End Sub)
    End Sub

    <Fact>
    Sub Clear_restores_sample_formula_and_ranges()
        UI.Run(Sub()
                   Dim form As Form2 = Drawn("x")
                   form.tbx1.Text = "-5"
                   form.tbx2.Text = "5"
                   form.TextBox2.Text = "10"
                   ' Button28 (クリア) puts back the sample formula x^2-2*x+1 and the default ranges,
                   ' discarding what was typed.
                   form.Button28.PerformClick()
                   Assert.Equal({"x^2-2*x+1", "-200", "200", "200"}, {form.tbfunc.Text, form.tbx1.Text, form.tbx2.Text, form.TextBox2.Text})
               End Sub)
    End Sub

    <Fact>
    Sub Readout_inverts_the_drawing_map()
        UI.Run(Sub()
                   Dim form As Form2 = Drawn("x")
                   form.Button29.PerformClick()
                   Dim box As PictureBox = form.PictureBox1
                   ' With zoom 2 the box edge stands for 200/2 = 100, so the right edge reads X
                   ' 100. The test also expects the top edge to read Y 100.
                   UI.Raise(box, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, box.Width, 0, 0))
                   Assert.Equal("X: 100", form.XLabel.Text)
                   Assert.Equal("Y: 100", form.YLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Range_boxes_keep_only_a_number_as_typed()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   For Each box In {form.tbx1, form.tbx2}
                       ' Each pair is typed|kept. Only the first decimal point is kept, a minus
                       ' only at the start, a point is dropped when no digit comes before it, and
                       ' letters are dropped.
                       For Each typed In {"-1.2.3|-1.23", "1-2|12", ".5|5", "-.5|-5", "a7b|7"}
                           box.Text = ""
                           ' Characters are inserted one at a time at the caret, as typing would,
                           ' so the filter sees each partial text.
                           For Each c As Char In typed.Split("|"c)(0)
                               box.Select(box.TextLength, 0)
                               box.SelectedText = c
                           Next
                           Assert.Equal(typed.Split("|"c)(1), box.Text)
                       Next
                       box.Text = "1.5"
                       ' A point inserted before an existing one is rejected, and the test checks
                       ' that the caret stays at 0.
                       box.Select(0, 0)
                       box.SelectedText = "."
                       Assert.Equal(0, box.SelectionStart)
                   Next
               End Sub)
    End Sub

    ''' <summary>What VBScript can't evaluate stops the drawing at that sample, with a message.</summary>
    <Theory>
    <InlineData("x+")>
    <InlineData("1/x")>
    Sub Formula_that_cannot_be_evaluated_ends_drawing_with_message(ByVal formula As String)
        UI.Run(Sub()
                   ' "x+" fails at the first sample, and "1/x" fails at x = 0, which is sample
                   ' 200. The message box is closed by UI.Modal.
                   Dim opened As Form = UI.Modal(Sub() Drawn(formula))
                   Assert.Equal(Global.functional_image.My.Resources.version, opened.Text)
                   ' The drawing stopped before the last sample, so fy(fgfs) keeps the 0 that
                   ' Drawn wrote.
                   Assert.Equal(0, fy(fgfs))
               End Sub)
    End Sub

    <Fact>
    Sub Symbol_buttons_append_to_the_focused_formula_box_only()
        UI.Run(Sub()
                   Dim form As Form2 = UI.Main()
                   form.functap1.SelectedTab = form.TabPage2
                   form.tbtxfunc.Text = ""
                   form.tbty.Text = ""
                   form.tbty.Focus()
                   For Each handler In {"Button19_Click", "Button20_Click", "Button1_Click"}
                       ' The handlers are private, so reflection calls them. In this order they
                       ' append "+", "-" and "t" to the focused box, tbty.
                       GetType(Form2).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
                   Next
                   Assert.Equal({"", "+-t"}, {form.tbtxfunc.Text, form.tbty.Text})
               End Sub)
    End Sub

    <Fact>
    Sub Clicking_graph_opens_Form1_drawn_on_its_own_size()
        UI.Run(Sub()
                   Dim form As Form2 = Drawn("x/2")
                   Dim view As Form = UI.Modal(Sub() UI.Raise(form.PictureBox1, "OnClick", EventArgs.Empty),
                                               Sub(dialog)
                                                   Dim enlarged As Form1 = dialog
                                                   ' Inside Form1 the shared centre is recomputed from
                                                   ' Form1's own box, so wx1 no longer matches Form2's.
                                                   Assert.Equal(enlarged.PictureBox1.Width / 2, wx1, 3)
                                                   Assert.Equal(wx1 * 1.5, bfx(300), 2)
                                                   ' For x/2, sample 300 is x = 100 and y = 50, which
                                                   ' maps to 1.5·wx1 and wy1·(1 + 50/200) = 1.25·wy1.
                                                   Assert.Equal(wy1 * 1.25, bfy(300), 2)
                                                   enlarged.拡大２X倍ToolStripMenuItem.PerformClick()
                                                   ' 拡大２X倍 sets the zoom to 2, so the offset of 0.5·wx1
                                                   ' becomes wx1 and the point lands at 2·wx1.
                                                   Assert.Equal(wx1 * 2, bfx(300), 2)
                                                   UI.Raise(enlarged.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, enlarged.PictureBox1.Width, 0, 0))
                                                   Assert.Equal("X: 100", enlarged.xlabel.Text)
                                                   enlarged.縮小２X倍ToolStripMenuItem.PerformClick()
                                                   Assert.Equal(1, zoomout)
                                               End Sub)
                   Assert.IsType(Of Form1)(view)
                   ' A drawing that fails part way must still leave a graph that opens Form1 when
                   ' clicked.
                   UI.Modal(Sub() Drawn("1/x"))
                   Assert.IsType(Of Form1)(UI.Modal(Sub() UI.Raise(form.PictureBox1, "OnClick", EventArgs.Empty)))
               End Sub)
    End Sub
End Class
