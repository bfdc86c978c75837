''' <summary>
''' The program's start, and the helpers that frmShowMessung calls.
''' </summary>
Module modMain

    ''' <summary>
    ''' Opens the measurement file named on the command line, as Öffnen does for each new window.
    ''' </summary>
    Sub Main()
        Dim frm As New frmShowMessung
        frm.Tag = Command()
        Application.Run(frm)
    End Sub

    ''' <summary>
    ''' The run time in whole minutes, e.g. 9000 seconds give "150 min".
    ''' </summary>
    Public Function GetTimeInterval(ByVal Sekunden As Long) As String
        Return (Sekunden \ 60) & " min"
    End Function

    ''' <summary>
    ''' A background that runs from the form's blue at the top into Farbe at the bottom, so that
    ''' white labels stay readable above and dark ones below.
    ''' </summary>
    Public Function CreateBitmap(ByVal Farbe As Color) As Bitmap
        Dim bmp As New Bitmap(16, 256)
        Using g As Graphics = Graphics.FromImage(bmp),
              brush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, 16, 256), ColorTranslator.FromHtml("#2371C4"), Farbe, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(brush, 0, 0, 16, 256)
        End Using
        Return bmp
    End Function
End Module
