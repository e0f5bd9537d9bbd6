' Stand-in for the PDFTech library, which can't be had here. The program only declares a field of type
' PDFTech.PDFDocument (SharedData.ReportDocument) and never uses it, so the type is empty.

Namespace Global.PDFTech

    ''' <summary>A PDF document; only the type is needed.</summary>
    Public Class PDFDocument
    End Class

End Namespace
