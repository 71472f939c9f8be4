' Stand-in for MODI (Microsoft Office Document Imaging, Office's OCR), which is COM and does not
' exist here. Document.OCR hands the picture that Create named to tesseract (Debian packages
' tesseract-ocr and tesseract-ocr-eng); Layout.Text is what tesseract reads from it.
Namespace Global.MODI

    Public Enum MiLANGUAGES
        miLANG_ENGLISH = 9
    End Enum

    Public Class Document
        Private file As String
        Public ReadOnly Property Images As New List(Of Image)

        Public Sub Create(ByVal FileOpen As String)
            file = FileOpen.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Sub

        Public Sub OCR(ByVal LangId As MiLANGUAGES, ByVal OCROrientImage As Boolean, ByVal OCRStraightenImage As Boolean)
            Dim info As New ProcessStartInfo("tesseract", """" & file & """ stdout -l eng")
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            Using tesseract As Process = Process.Start(info)
                Dim text As String = tesseract.StandardOutput.ReadToEnd()
                tesseract.WaitForExit()
                If tesseract.ExitCode <> 0 Then Throw New InvalidOperationException("OCR running error")
                Images.Clear()
                Images.Add(New Image With {.Layout = New Layout With {.Text = text}})
            End Using
        End Sub

        ' Lets go of the picture; tesseract has read it already, so there is nothing to save.
        Public Sub Close(ByVal SaveCall As Boolean)
            file = Nothing
            Images.Clear()
        End Sub
    End Class

    Public Class Image
        Public Property Layout As Layout
    End Class

    Public Class Layout
        Public Property Text As String
    End Class

End Namespace
