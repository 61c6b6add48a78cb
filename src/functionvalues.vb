''' <summary>
''' Graph state shared by Form2 and Form1: the samples drawpoint computes, their pixel positions,
''' the zoom, the axis maxima, the drawing size with its half, and the pens.
''' </summary>
Module functionvalues
    ' Number of sample steps: drawpoint fills fx/fy from 0 to fgfs, so the arrays hold fgfs+1.
    Public Const fgfs As Integer = 400
    Public fx(fgfs) As Double
    Public fy(fgfs) As Double
    Public bfx(fgfs) As Single
    Public bfy(fgfs) As Single
    Public zoomout As Double = 1
    ' Xmax and Ymax as Form1 reads them.
    Public dwx As Double
    Public dwy As Double
    ' Drawing width and height, and their halves where the axes cross.
    Public wx As Single
    Public wy As Single
    Public wx1 As Single
    Public wy1 As Single
    ' Grid lines and the curve.
    Public myPen As New Pen(Color.LightGray)
    Public myPen1 As New Pen(Color.Red)
End Module
