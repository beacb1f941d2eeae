Imports System.IO

Namespace ItsPrintBase

    ''' <summary>
    ''' 画面印刷
    ''' </summary>
    Public Class PrintForm

        ''' <summary>
        ''' 画面の画像を印刷する（プリンタの代わりに、帳票と同じくプログラムの横の"print"フォルダへ PNG で書き出す）
        ''' </summary>
        Public Shared Sub PrintFormPicture(ByVal frm As Form)
            ' Width and Height are the outer size, so the image includes the border and title bar.
            Using bmp As New Bitmap(frm.Width, frm.Height)
                ' 画面に表示されているとおりに写す
                Using g As Graphics = Graphics.FromImage(bmp)
                    ' Screen pixels are copied, so whatever overlaps the form shows in the
                    ' picture; Location is in screen coordinates for a top-level form.
                    g.CopyFromScreen(frm.Location, Point.Empty, frm.Size)
                End Using
                Dim strDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
                ' CreateDirectory does nothing when the folder already exists.
                Directory.CreateDirectory(strDir)
                ' The millisecond timestamp keeps repeated prints of one form from overwriting
                ' each other.
                bmp.Save(Path.Combine(strDir, frm.Name & "_" & Date.Now.ToString("yyyyMMddHHmmssfff") & ".png"), Imaging.ImageFormat.Png)
            End Using
        End Sub

    End Class

End Namespace
