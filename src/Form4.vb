''' <summary>
''' Help > 関数説明: tells what the formula boxes take. Its OK button closes it.
''' </summary>
Public Class Form4
End Class
