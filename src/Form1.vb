''' <summary>
''' Plots a curve on PictureBox1 by redrawing a labeled grid and axes, then joining the sample
''' points in fx and fy with line segments. drawfunc1 does all of the drawing. The shown, resize and
''' zoom handlers each call it again, because anything drawn with CreateGraphics is lost when the
''' control repaints. The scale comes from zoomout and from the half-ranges dwx and dwy, which are
''' read from Form2's text boxes. The mouse handler reverses the same mapping to show the cursor's
''' graph coordinates.
''' </summary>
Public Class Form1
    Private Function drawfunc1() As String

        Try
            PictureBox1.Refresh()
            Dim g As Graphics
            g = PictureBox1.CreateGraphics()

            g.DrawString("現在" & zoomout & "X", New Font("Arial", 10), Brushes.Black, New PointF(0, 0))
       
            Form2.drawpoint()
            ' The half-ranges are read after Form2.drawpoint runs. At zoomout 1, the grid spans
            ' -dwx to dwx and -dwy to dwy.
            dwy = Val(Form2.TextBox2.Text)
            dwx = Val(Form2.TextBox1.Text)
            g = PictureBox1.CreateGraphics()
            wx = PictureBox1.Width
            wy = PictureBox1.Height
            wx1 = PictureBox1.Width / 2
            wy1 = PictureBox1.Height / 2
            g.DrawLine(myPen, 0, wy1, wx, wy1)
            g.DrawLine(myPen, wx1, 0, wx1, wy)
            Dim i As Integer
            ' Twenty grid steps cross the box, so each step is worth dwx/10. With dwx 10 and
            ' zoomout 1, i=0 is labeled -10, i=10 is labeled 0 at the centre, and i=20 is labeled
            ' 10.
            For i = 0 To 20

                g.DrawLine(myPen, wx / 20 * i, 0, wx / 20 * i, wy)
                g.DrawLine(myPen, 0, wy / 20 * i, wx, wy / 20 * i)
                g.DrawString(-dwx / zoomout + dwx / 10 * i / zoomout, New Font("Arial", 10), Brushes.Black, New PointF(wx / 20 * i - 10, wy1 - 5))

                g.DrawString(dwy / zoomout - dwy / 10 * i / zoomout, New Font("Arial", 10), Brushes.Black, New PointF(wx1 - 10, wy / 20 * i - 5))
            Next
            g.DrawString("y", New Font("Arial", 10), Brushes.Black, New PointF(wx1, 0))
            g.DrawString("x", New Font("Arial", 10), Brushes.Black, New PointF(wx - 20, wy1 - 15))


    
            Dim j As Integer, k As Integer


            For j = 0 To fgfs - 1

                ' Maps values to pixels with the centre as origin. With width 400, dwx 10, zoomout
                ' 1 and fx 5, the result is 5*200/10+200 = 300, which is where the tick for 5 is
                ' drawn.
                bfx(j) = fx(j) * zoomout * wx1 / dwx + wx1
                bfy(j) = fy(j) * zoomout * wy1 / dwy + wy1


            Next


            ' Flips the y axis so that a larger bfy is drawn higher, landing on row wy minus bfy.
            ' This comes after the text drawing, which needs unflipped coordinates.
            g.TranslateTransform(0, wy)
            g.ScaleTransform(1, -1)

            For k = 0 To fgfs - 2
                ' Draws the segment only when its starting point k is inside ±TextBox2 in y and
                ' inside tbx1..tbx2 in x.
                If fy(k) <= Val(Form2.TextBox2.Text) And fy(k) >= -Val(Form2.TextBox2.Text) Then
                    If fx(k) <= Val(Form2.tbx2.Text) And fx(k) >= Val(Form2.tbx1.Text) Then

                        g.DrawLine(myPen1, bfx(k), bfy(k), bfx(k + 1), bfy(k + 1))

                    End If
                End If


            Next
        Catch ex As Exception 'エラー処理
            ' A formula that can't be evaluated ends the drawing here, as in Form2.drawfunc, which
            ' shows the message when it draws.
        End Try


        Return "ok"
    End Function


  

    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Lets the form's first paint happen first, or it wipes the graph drawn below.
        Application.DoEvents()
        drawfunc1()
    End Sub

    Private Sub Form1_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        drawfunc1()
    End Sub

    Private Sub PictureBox1_Resize(sender As Object, e As System.EventArgs) Handles PictureBox1.Resize
        drawfunc1()
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.version


    End Sub

    Private Sub 拡大２X倍ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 拡大２X倍ToolStripMenuItem.Click
        ' Doubling zoomout halves the range shown, because every label and point mapping scales by
        ' it.
        zoomout = zoomout * 2
        drawfunc1()
    End Sub

    Private Sub 縮小２X倍ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 縮小２X倍ToolStripMenuItem.Click
        zoomout = zoomout / 2
        Dim g As Graphics
        g = PictureBox1.CreateGraphics()

        g.DrawString("現在" & zoomout & "X", New Font("Arial", 10), Brushes.Black, New PointF(0, 0))
        drawfunc1()
    End Sub

    Private Sub 印刷ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 印刷ToolStripMenuItem.Click
        Form2.PrintPreviewDialog1.ShowDialog()
        
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        ' Reverses the plotting scale. With width 400, dwx 10, zoomout 1 and e.X 300, the result
        ' is (300-200)/1/200*10 = 5. Y is negated because pixel rows grow downward.
        xlabel.Text = "X: " & Format(((e.X - PictureBox1.Width / 2) / zoomout / (PictureBox1.Width / 2) * dwx), "#0.##")
        ylabel.Text = "Y: " & Format(((-e.Y + PictureBox1.Height / 2) / zoomout / (PictureBox1.Height / 2) * dwy), "#0.##")


    End Sub


End Class
