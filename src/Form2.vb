''' <summary>
''' Plots a function y = f(x), or a parametric pair x(t), y(t), on PictureBox1 and on a printed
''' page. drawpoint builds one VBScript expression per sample by putting each sample value in place
''' of the variable, evaluates it with a script control, and stores the results in the shared
''' functionvalues arrays fx and fy. drawfunc and PrintDocument1_PrintPage then turn those samples
''' into pixel coordinates in bfx and bfy, and draw a 20-by-20 labelled grid and the curve. The
''' buttons append tokens to the formula box that has focus. Zooming doubles or halves
''' functionvalues.zoomout and redraws. dwX and dwY are set only in drawfunc, so printing and the
''' mouse readout use the ranges from the last on-screen draw.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Half-ranges of the plot in graph units, read from TextBox1 and TextBox2 in drawfunc. At
    ''' zoomout 1 the plot edges sit at ±dwX and ±dwY.
    ''' </summary>
    Dim dwX As Double = 0
    Dim dwY As Double = 0
    Dim screenImageWidth As Integer = 0
    Dim screenImageHeight As Integer = 0
    Dim zoomFactor As Double = 1
    Dim sfx As Single = 1

    ''' <summary>
    ''' Returns b with a appended, so callers pass the token first and the current text second, as
    ''' in func("+", "x^2"), which gives "x^2+". The token always goes at the end, whatever the
    ''' caret position.
    ''' </summary>
    Function func(ByVal a As String, ByVal b As String) As String '関数入力
        Return b + a
    End Function
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load '初期設定
        ' Resets the shared zoom factor on each load, so the first drawing is unscaled.
        functionvalues.zoomout = 1
        Me.Text = My.Resources.version
    End Sub
    ''' <summary>
    ''' Appends the variable x to tbfunc. Focus() tries to move input focus to tbfunc and returns
    ''' whether that worked.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focus = True Then
            tbfunc.Text = func("x", tbfunc.Text) '変数入力
        End If
    End Sub
    ''' <summary>
    ''' Appends "+" to whichever formula box is focused. Only one control holds focus at a time, so
    ''' at most one of the three boxes changes.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("+", tbfunc.Text) '+入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("+", tbtxfunc.Text) '+入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("+", tbty.Text) '+入力
        End If
    End Sub
    ''' <summary>
    ''' Same as the "+" button, for "-".
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("-", tbfunc.Text) 'ーを入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("-", tbtxfunc.Text) '-入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("-", tbty.Text) '-入力
        End If
    End Sub
    ''' <summary>
    ''' Same as the "+" button, for "*".
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("*", tbfunc.Text) '*入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("*", tbtxfunc.Text) '*入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("*", tbty.Text) '*入力
        End If
    End Sub
    ''' <summary>
    ''' Same as the "+" button, for "/".
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("/", tbfunc.Text) '/入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("/", tbtxfunc.Text) '/入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("/", tbty.Text) '/入力
        End If
    End Sub
    ''' <summary>
    ''' Same as the "+" button, for an opening parenthesis.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("(", tbfunc.Text) '（入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("(", tbtxfunc.Text) '（入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("(", tbty.Text) '（入力
        End If
    End Sub
    ''' <summary>
    ''' Same as the "+" button, for a closing parenthesis.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func(")", tbfunc.Text) ') 入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func(")", tbtxfunc.Text) '） 入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func(")", tbty.Text) '） 入力
        End If
    End Sub
    ''' <summary>
    ''' Appends "^0.5", which takes the square root of only the operand just before it: "x" becomes
    ''' "x^0.5". To take the root of a longer expression, it must be closed with ")" first.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("^0.5", tbfunc.Text) '開平入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("^0.5", tbtxfunc.Text) '開平入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("^0.5", tbty.Text) '開平入力
        End If
    End Sub
    ''' <summary>
    ''' Appends "^". VBScript reads it as exponentiation when drawpoint evaluates the formula.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focused = True Then
            tbfunc.Text = func("^", tbfunc.Text) '累乗入力
        End If
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("^", tbtxfunc.Text) '累乗入力
        End If
        If tbty.Focused = True Then
            tbty.Text = func("^", tbty.Text) '累乗入力
        End If
    End Sub
    ''' <summary>
    ''' Redraws the grid and curve from the current inputs.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click '製図
        drawfunc()
    End Sub
    ''' <summary>
    ''' Loads the sample x^2-2*x+1 over -200..200 with a y half-range of 200. Refresh clears the
    ''' picture but draws no curve; that needs drawfunc.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        tbfunc.Text = "x^2-2*x+1"
        tbx1.Text = "-200"
        tbx2.Text = "200"
        TextBox2.Text = "200"
        PictureBox1.Refresh()
    End Sub
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' Halving zoomout shrinks each pixel offset, value*zoomout*wx1/dwX. With dwX 200, the axis
        ' labels widen from ±200 to ±400.
        functionvalues.zoomout = functionvalues.zoomout / 2
        Dim g As Graphics = PictureBox1.CreateGraphics '製図
        Dim str As String = "現在" & functionvalues.zoomout & "X"
        Dim fnt As New Font("Arial", 10)
        Dim p As New PointF(0, 0)
        Dim blackBrush As Brush = Brushes.Black
        g.DrawString(str, fnt, blackBrush, p)
        drawfunc()
    End Sub
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Doubling zoomout enlarges the plot. With dwX 200, the axis labels narrow from ±200 to
        ' ±100.
        functionvalues.zoomout = functionvalues.zoomout * 2
        Dim g As Graphics = PictureBox1.CreateGraphics '製図
        Dim str As String = "現在" & functionvalues.zoomout & "X"
        Dim fnt As New Font("Arial", 10)
        Dim p As New PointF(0, 0)
        Dim blackBrush As Brush = Brushes.Black
        g.DrawString(str, fnt, blackBrush, p)
        drawfunc()
    End Sub
    ''' <summary>
    ''' Clears the picture, writes the zoom label, resamples through drawpoint, then draws the axes,
    ''' the grid with its labels, and the curve. Any exception stops the drawing where it is and
    ''' shows a message. The return value is always "oK".
    ''' </summary>
    Function drawfunc() As String
        Try
            PictureBox1.Refresh()
            Dim g As Graphics = PictureBox1.CreateGraphics '製図

            Dim str As String = "現在" & functionvalues.zoomout & "X"
            Dim fnt As New Font("Arial", 10)
            Dim p As New PointF(0, 0)
            Dim blackBrush As Brush = Brushes.Black
            g.DrawString(str, fnt, blackBrush, p)


            ' A second Graphics object for the grid and curve. The flip applied to it later does
            ' not touch the zoom label drawn through g.
            Dim gra As Graphics = PictureBox1.CreateGraphics '製図
            ' Must run before the mapping loop below, because it fills functionvalues.fx and
            ' functionvalues.fy.
            drawpoint()
            Dim i As Integer
            Dim j As Integer

            ' Val reads the leading number of the text and yields 0 when there is none.
            dwY = Val(TextBox2.Text)

            dwX = Val(TextBox1.Text)


            ' wx and wy are the picture size in pixels. wx1 and wy1 are its centre, where the axes
            ' cross.
            functionvalues.wx = PictureBox1.Width
            functionvalues.wy = PictureBox1.Height
            functionvalues.wx1 = PictureBox1.Width / 2
            functionvalues.wy1 = PictureBox1.Height / 2

            gra.DrawLine(functionvalues.myPen, 0, functionvalues.wy1, functionvalues.wx, functionvalues.wy1)
            gra.DrawLine(functionvalues.myPen, functionvalues.wx1, 0, functionvalues.wx1, functionvalues.wy)

            ' Draws 21 lines each way, 20 cells in all. Labels step by dwX/10 from -dwX/zoomout to
            ' +dwX/zoomout. With dwX 200 and zoomout 1: i=0 gives -200, i=10 gives 0, and i=20
            ' gives 200.
            For i = 0 To 20
                gra.DrawLine(functionvalues.myPen, functionvalues.wx / 20 * i, 0, functionvalues.wx / 20 * i, functionvalues.wy)
                gra.DrawLine(functionvalues.myPen, 0, functionvalues.wy / 20 * i, functionvalues.wx, functionvalues.wy / 20 * i)
                gra.DrawString(-dwX / functionvalues.zoomout + dwX / 10 * i / functionvalues.zoomout, New Font("Arial", 6), Brushes.Black, functionvalues.wx / 20 * i - 8, functionvalues.wy1 - 4)
                ' Y labels fall as i grows because screen y grows downward. i=0, at the top, gives
                ' +dwY/zoomout.
                gra.DrawString(dwY / functionvalues.zoomout - dwY / 10 * i / functionvalues.zoomout, New Font("Arial", 6), Brushes.Black, functionvalues.wx1 - 8, functionvalues.wy / 20 * i - 4)
            Next

            gra.DrawString("y", New Font("Arial", 10), Brushes.Black, functionvalues.wx1, 0)
            gra.DrawString("x", New Font("Arial", 10), Brushes.Black, functionvalues.wx - 20, functionvalues.wy1 - 15)

            ' Maps indices 0..fgfs-1. drawpoint also fills index fgfs, but the drawing loop never
            ' reads past fgfs-1.
            For i = 0 To functionvalues.fgfs - 1
                ' Maps a sample to pixels, with wx1 and wy1 being half of the PictureBox, so dwX
                ' reaches its edge. Example: width 400, dwX=200, zoomout=1, fx=100 gives
                ' 100*1*200/200+200 = 300, three quarters of the way across.
                functionvalues.bfx(i) = (functionvalues.fx(i) * functionvalues.zoomout * functionvalues.wx1 / dwX) + functionvalues.wx1
                functionvalues.bfy(i) = (functionvalues.fy(i) * functionvalues.zoomout * functionvalues.wy1 / dwY) + functionvalues.wy1
            Next
            ' Moves the origin to the bottom edge and flips y, so a bfy of 300 in a 400-pixel box
            ' lands 100 pixels from the top. Positive values then appear above the centre.
            gra.TranslateTransform(0, functionvalues.wy)
            gra.ScaleTransform(1, -1)
            ' Starts at 1 and stops at fgfs-2 so that j-1 and j+1 stay within the mapped samples.
            For j = 1 To functionvalues.fgfs - 2
                ' Only samples with |y| up to twice Ymax are drawn. The text is multiplied as a
                ' number, so non-numeric text throws, and the Catch below ends the drawing with a
                ' message.
                If functionvalues.fy(j) <= Val(TextBox2.Text * 2) And functionvalues.fy(j) >= -Val(TextBox2.Text * 2) Then
                    ' Also clips in parametric mode, where the x values come from tbtxfunc rather
                    ' than from the tbx1..tbx2 range.
                    If functionvalues.fx(j) <= Val(tbx2.Text) And functionvalues.fx(j) >= Val(tbx1.Text) Then

                        ' The segment from j to j+1 is drawn only when the slopes before and after
                        ' j share a sign or one is zero. For fy values 1, 3, 2 around j,
                        ' (2-3)*(3-1) = -2, so the segment leaving the peak is skipped.
                        If (functionvalues.fy(j + 1) - functionvalues.fy(j)) * (functionvalues.fy(j) - functionvalues.fy(j - 1)) >= 0.0 Then 'たいへん複雑な構造を持つ
                            gra.DrawLine(functionvalues.myPen1, functionvalues.bfx(j), functionvalues.bfy(j), functionvalues.bfx(j + 1), functionvalues.bfy(j + 1))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception 'エラー処理
            ' Also catches formula errors raised by the script control inside drawpoint.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Resources.version)
        End Try
        Return ("oK")
    End Function

    Private Sub 印刷ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷ToolStripMenuItem.Click

        PrintPreviewDialog1.ShowDialog()

    End Sub
    ''' <summary>
    ''' Resamples, centres the formula as a title, and draws a square grid with the curve, using the
    ''' same mapping as the screen. The shared wx, wy, bfx and bfy keep the page values until the
    ''' next drawfunc.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim gg As Graphics
        Dim iii As Integer
        Dim jjj As Integer
        ' Page offset of the grid's top-left corner. The 100 leaves room for the title, drawn 50
        ' above it.
        Dim xx As Integer = 20
        Dim yy As Integer = 100
        Try
            drawpoint()


            ' Estimates the title width as 20 units per character plus 50. "x^2" gives 110, so the
            ' title starts 55 left of the page centre.
            e.Graphics.DrawString("f(x)=" + tbfunc.Text, New Font("Arial", 20), Brushes.Black, (PrintDocument1.DefaultPageSettings.PaperSize.Width / 2 - ((tbfunc.Text.Length * 20 + 50) / 2)), yy - 50)

            gg = e.Graphics


            ' Both sizes come from the paper width, which keeps the grid square. A width of 850
            ' gives an 810 by 810 grid centred at 405.
            functionvalues.wx = PrintDocument1.DefaultPageSettings.PaperSize.Width - 40
            functionvalues.wy = PrintDocument1.DefaultPageSettings.PaperSize.Width - 40
            functionvalues.wx1 = functionvalues.wx / 2
            functionvalues.wy1 = functionvalues.wy / 2
            gg.DrawLine(functionvalues.myPen, 0 + xx, functionvalues.wy1 + yy, functionvalues.wx + xx, functionvalues.wy1 + yy)
            gg.DrawLine(functionvalues.myPen, functionvalues.wx1 + xx, 0 + yy, functionvalues.wx1 + xx, functionvalues.wy + yy)

            ' Top and left border of the grid.
            gg.DrawLine(functionvalues.myPen, 0 + xx, 0 + yy, functionvalues.wx + xx, 0 + yy)
            gg.DrawLine(functionvalues.myPen, 0 + xx, 0 + yy, 0 + xx, functionvalues.wy + yy)


            For iii = 0 To 20
                gg.DrawLine(functionvalues.myPen, functionvalues.wx / 20 * iii + xx, 0 + yy, functionvalues.wx / 20 * iii + xx, functionvalues.wy + yy)
                gg.DrawLine(functionvalues.myPen, 0 + xx, functionvalues.wy / 20 * iii + yy, functionvalues.wx + xx, functionvalues.wy / 20 * iii + yy)
                ' Same label formula as on screen, in a larger font, shifted by the page offset.
                gg.DrawString(-dwX / functionvalues.zoomout + dwX / 10 * iii / functionvalues.zoomout, New Font("Arial", 8), Brushes.Black, functionvalues.wx / 20 * iii - 8 + xx, functionvalues.wy1 + yy - 4)
                gg.DrawString(dwY / functionvalues.zoomout - dwY / 10 * iii / functionvalues.zoomout, New Font("Arial", 8), Brushes.Black, functionvalues.wx1 - 8 + xx, functionvalues.wy / 20 * iii + yy - 4)

            Next

            gg.DrawString("y", New Font("Arial", 10), Brushes.Black, functionvalues.wx1 + xx, 0 + yy)
            gg.DrawString("x", New Font("Arial", 10), Brushes.Black, functionvalues.wx - 20 + xx, functionvalues.wy1 - 15 + yy)

            ' Uses the page centre wx1 and wy1 just set, with dwX and dwY from the last screen
            ' draw.
            For iii = 0 To functionvalues.fgfs - 1
                ' Printing scales by wx1 as the screen does, so dwX reaches the right edge of the
                ' printed grid.
                functionvalues.bfx(iii) = (functionvalues.fx(iii) * functionvalues.zoomout * functionvalues.wx1 / dwX) + functionvalues.wx1
                functionvalues.bfy(iii) = (functionvalues.fy(iii) * functionvalues.zoomout * functionvalues.wy1 / dwY) + functionvalues.wy1

            Next

            ' Moves the origin to the grid's bottom-left corner and flips y, so bfy counts up from
            ' the bottom of the grid.
            gg.TranslateTransform(0 + xx, functionvalues.wy + yy)
            gg.ScaleTransform(1, -1)
            ' Applies the same range and slope filters as the screen drawing.
            For jjj = 1 To functionvalues.fgfs - 2
                If functionvalues.fy(jjj) <= Val(TextBox2.Text * 2) And functionvalues.fy(jjj) >= -Val(TextBox2.Text * 2) Then
                    If functionvalues.fx(jjj) <= Val(tbx2.Text) And functionvalues.fx(jjj) >= Val(tbx1.Text) Then

                        If (functionvalues.fy(jjj + 1) - functionvalues.fy(jjj)) * (functionvalues.fy(jjj) - functionvalues.fy(jjj - 1)) >= 0.0 Then
                            gg.DrawLine(functionvalues.myPen1, functionvalues.bfx(jjj), functionvalues.bfy(jjj), functionvalues.bfx(jjj + 1), functionvalues.bfy(jjj + 1))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception 'エラー処理
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Resources.version)
        End Try

    End Sub

    ''' <summary>
    ''' Opens page setup for PrintDocument1's settings.
    ''' </summary>
    Private Sub 印刷設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷設定ToolStripMenuItem.Click
        PageSetupDialog1.ShowDialog()

    End Sub

    Private Sub 終ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終ToolStripMenuItem.Click
        ' Closes and releases the form.
        Me.Dispose()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Opens Form1 modally. Plotting waits until it closes.
        Form1.ShowDialog()
    End Sub


    ''' <summary>
    ''' Keeps digits, a minus sign only in first position, and only the first period, and that
    ''' period only after at least one digit. Each removed character before the caret moves it back
    ''' one.
    ''' Example: "-1.2.3" becomes "-1.23". Assigning Text fires TextChanged again, but that second
    ''' pass removes nothing.
    ''' </summary>
    Private Sub tbx1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbx1.TextChanged
        Dim start, fin, newstart As Integer
        Dim default_str As String = ""
        Dim erase_flag As Boolean = False
        'カーソル位置の取得
        fin = sender.TextLength
        newstart = sender.selectionstart

        ' Only the first period in the original text can survive. For ".5.5" the leading period is
        ' dropped because no digit precedes it, and the later one fails the IndexOf test, giving
        ' "55".
        For start = 0 To fin - 1
            '一文字ずつチェックする
            If Char.IsDigit(sender.Text(start)) _
            Or sender.Text(start).ToString = "." Then
                '数字またはピリオドならば
                If sender.Text(start).ToString = "." And (Not default_str = "-") And (Not default_str = "") And sender.Text.IndexOf("."c) = start Then
                    '最初のピリオドのみ許可
                    default_str = default_str & sender.Text(start)
                Else
                    If Char.IsDigit(sender.Text(start)) Then
                        '数字は無条件で許可
                        default_str = default_str & sender.Text(start)
                    Else
                        'それ以外の文字はNG
                        If start < sender.SelectionStart Then newstart -= 1
                        erase_flag = True
                    End If
                End If
            Else
                ' A minus sign is kept only at index 0 of the original text, so "1-2" becomes
                ' "12".
                If sender.Text(start) = "-" And start = 0 Then
                    'マイナス符号は先頭のみ入力可能
                    default_str = default_str & sender.Text(start)
                Else
                    '上記＋２回目以降のマイナスＮＧ
                    If start < sender.SelectionStart Then newstart -= 1
                    erase_flag = True
                End If
            End If
        Next
        sender.Text = default_str
        ' Worked caret example: "1a2" with the caret at 2. The "a" at index 1 lies before the
        ' caret, so newstart becomes 1 and the caret lands between "1" and "2" in "12".
        sender.SelectionStart = newstart
    End Sub


    ''' <summary>
    ''' Applies the same filter as tbx1's handler to the end of the x range.
    ''' </summary>
    Private Sub tbx2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbx2.TextChanged
        Dim start, fin, newstart As Integer
        Dim default_str As String = ""
        Dim erase_flag As Boolean = False
        'カーソル位置の取得
        fin = sender.TextLength
        newstart = sender.selectionstart

        For start = 0 To fin - 1
            '一文字ずつチェックする
            If Char.IsDigit(sender.Text(start)) _
            Or sender.Text(start).ToString = "." Then
                '数字またはピリオドならば
                If sender.Text(start).ToString = "." And (Not default_str = "-") And (Not default_str = "") And sender.Text.IndexOf("."c) = start Then
                    '最初のピリオドのみ許可
                    default_str = default_str & sender.Text(start)
                Else
                    If Char.IsDigit(sender.Text(start)) Then
                        '数字は無条件で許可
                        default_str = default_str & sender.Text(start)
                    Else
                        'それ以外の文字はNG
                        If start < sender.SelectionStart Then newstart -= 1
                        erase_flag = True
                    End If
                End If
            Else
                If sender.Text(start) = "-" And start = 0 Then
                    'マイナス符号は先頭のみ入力可能
                    default_str = default_str & sender.Text(start)
                Else
                    '上記＋２回目以降のマイナスＮＧ
                    If start < sender.SelectionStart Then newstart -= 1
                    erase_flag = True
                End If
            End If
        Next
        sender.Text = default_str
        sender.SelectionStart = newstart
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same filter as tbx1's handler, except that a failing statement is skipped instead of
        ' raising.
        On Error Resume Next
        Dim start, fin, newstart As Integer
        ' In Visual Basic a Nothing string compares equal to "" and concatenates as empty, so this
        ' start acts like "".
        Dim default_str As String = Nothing
        Dim erase_flag As Boolean = False
        'カーソル位置の取得
        fin = sender.TextLength
        newstart = sender.selectionstart

        For start = 0 To fin - 1
            '一文字ずつチェックする
            If Char.IsDigit(sender.Text(start)) _
            Or sender.Text(start).ToString = "." Then
                '数字またはピリオドならば
                If sender.Text(start).ToString = "." And (Not default_str = "-") And (Not default_str = "") And sender.Text.IndexOf("."c) = start Then
                    '最初のピリオドのみ許可
                    default_str = default_str & sender.Text(start)
                Else
                    If Char.IsDigit(sender.Text(start)) Then
                        '数字は無条件で許可
                        default_str = default_str & sender.Text(start)
                    Else
                        'それ以外の文字はNG
                        If start < sender.SelectionStart Then newstart -= 1
                        erase_flag = True
                    End If
                End If
            Else
                If sender.Text(start) = "-" And start = 0 Then
                    'マイナス符号は先頭のみ入力可能
                    default_str = default_str & sender.Text(start)
                Else
                    '上記＋２回目以降のマイナスＮＧ
                    If start < sender.SelectionStart Then newstart -= 1
                    erase_flag = True
                End If
            End If
        Next
        sender.Text = default_str
        sender.SelectionStart = newstart
    End Sub
    Private Sub tbfunc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbfunc.TextChanged
        ' Turns the tooltip on once tbfunc is edited.
        ToolTip1.Active = True
    End Sub

    Private Sub 保存ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim savestr As String
        ' Saves the formula, the x range and the y half-range, joined with ";". Parametric fields
        ' and TextBox1 are not saved.
        savestr = tbfunc.Text + ";" + tbx1.Text + ";" + tbx2.Text + ";" + TextBox2.Text
        Dim aresult As DialogResult
        aresult = SaveFileDialog1.ShowDialog()
        If aresult = DialogResult.OK Then
            ' False overwrites any existing file.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, savestr, False)
        End If

    End Sub

    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim openstr As String
        Dim aresult As DialogResult
        aresult = OpenFileDialog1.ShowDialog()
        If aresult = DialogResult.OK Then
            openstr = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
            ' Each assignment fires the matching TextChanged filter. A file with fewer than three
            ' ";" makes an index fail, with no handler here.
            tbfunc.Text = openstr.Split(";")(0)
            tbx1.Text = openstr.Split(";")(1)
            tbx2.Text = openstr.Split(";")(2)
            TextBox2.Text = openstr.Split(";")(3)
            ' Redraws straight away from the loaded values.
            drawfunc()
        End If
    End Sub


    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Inverts the plot mapping. With width 400, dwX 200 and zoomout 1, e.X = 300 gives
        ' (300-200)/1/200*200 = 100. Y subtracts e.Y because screen y grows downward.
        XLabel.Text = "X: " + ((e.X - PictureBox1.Width / 2) / functionvalues.zoomout / (PictureBox1.Width / 2) * dwX).ToString
        YLabel.Text = "Y: " + ((-e.Y + PictureBox1.Height / 2) / functionvalues.zoomout / (PictureBox1.Height / 2) * dwY).ToString
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbfunc.Focus = True Then
            ' Format "#.##0" rounds pi to three decimals, "3.142", which is appended as literal
            ' text.
            tbfunc.Text = func(Format(Math.PI, "#.##0"), tbfunc.Text) '円周率入力
        End If

    End Sub
    ''' <summary>
    ''' Evaluates the formula at fgfs+1 evenly spaced samples, indices 0 through fgfs with both ends
    ''' included, so the shared arrays need fgfs+1 slots. The selected tab chooses between explicit
    ''' and parametric mode; if neither tab is selected, the arrays stay unchanged.
    ''' </summary>
    Function drawpoint() As String

        Dim script As Object
        script = CreateObject("MSScriptControl.ScriptControl")
        ' UseSafeSubset limits the script control to objects marked safe for scripting.
        script.UseSafeSubset = True
        script.Language = "vbscript"
        Dim i As Integer
        If functap1.SelectedTab Is TabPage1 Then '媒介変数でない　場合は

            Dim a As Double
            Dim b As Double
            Dim fs As Integer
            Dim fx As String
            ' Step between samples. If fgfs were 400 over -200..200, the step would be 1.
            a = (Val(tbx2.Text) - Val(tbx1.Text)) / functionvalues.fgfs

            For fs = 0 To functionvalues.fgfs
                b = Val(tbx1.Text) + (a * fs)
                ' Every x in the text is replaced by the number in parentheses, so that x^2 at
                ' a negative x squares the sign too; x must appear only as the variable.
                fx = tbfunc.Text.Replace("x", "(" & b & ")")
                functionvalues.fx(i) = b
                ' Eval returns the formula's value. A syntax or runtime error propagates to the
                ' caller's Catch.
                functionvalues.fy(i) = script.Eval(fx)  '数式入力
                i = 1 + i
            Next

        End If
        ' Both formulas use the same t. Every "t" in their text is replaced, so t must appear only
        ' as the variable.
        If functap1.SelectedTab Is TabPage2 Then '媒介変数である　場合は

            Dim a As Double
            Dim b As Double
            Dim fs As Integer
            Dim fx As String
            Dim fy As String
            ' Same spacing as explicit mode, taken over tbt1..tbt2.
            a = (Val(tbt2.Text) - Val(tbt1.Text)) / functionvalues.fgfs

            For fs = 0 To functionvalues.fgfs
                b = Val(tbt1.Text) + (a * fs)
                fx = tbtxfunc.Text.Replace("t", "(" & b & ")")
                fy = tbty.Text.Replace("t", "(" & b & ")")
                functionvalues.fx(i) = script.Eval(fx) '数式入力
                functionvalues.fy(i) = script.Eval(fy) '数式入力
                i = 1 + i
            Next

        End If

        ' Releases this reference to the script control.
        script = Nothing
        Return ("ok")
    End Function

    ''' <summary>
    ''' Appends t to whichever parametric box has focus.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If tbtxfunc.Focused = True Then
            tbtxfunc.Text = func("t", tbtxfunc.Text) '変数入力T
        End If
        If tbty.Focused = True Then
            tbty.Text = func("t", tbty.Text) '変数入力T
        End If
    End Sub

    Private Sub PictureBox1_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseWheel
        ' Shows the raw wheel delta for each wheel event over the picture.
        MsgBox(e.Delta)
    End Sub

    Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Only a delta of exactly -120 or 120, one notch, changes the zoom; any other delta does
        ' nothing. Scrolling down doubles zoomout (zoom in) and scrolling up halves it.
        If e.Delta = -120 Then
            functionvalues.zoomout = functionvalues.zoomout * 2
            Dim g As Graphics = PictureBox1.CreateGraphics '製図
            Dim str As String = "現在" & functionvalues.zoomout & "X"
            Dim fnt As New Font("Arial", 10)
            Dim p As New PointF(0, 0)
            Dim blackBrush As Brush = Brushes.Black
            g.DrawString(str, fnt, blackBrush, p)
            drawfunc()
        End If
        If e.Delta = 120 Then
            functionvalues.zoomout = functionvalues.zoomout / 2
            Dim g As Graphics = PictureBox1.CreateGraphics '製図
            Dim str As String = "現在" & functionvalues.zoomout & "X"
            Dim fnt As New Font("Arial", 10)
            Dim p As New PointF(0, 0)
            Dim blackBrush As Brush = Brushes.Black
            g.DrawString(str, fnt, blackBrush, p)
            drawfunc()

        End If

    End Sub

    Private Sub 開発チームToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開発チームToolStripMenuItem.Click

        ' Shows the team's contact details in an information box titled with the version resource.
        MsgBox("DEV TEAM" & vbCr & "http://www.devteam.example" & vbCr & "info@devteam.example", MsgBoxStyle.Information, My.Resources.version)

    End Sub

    Private Sub 関数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 関数ToolStripMenuItem.Click

        ' Opens Form4 modally.
        Form4.ShowDialog()

    End Sub
End Class
