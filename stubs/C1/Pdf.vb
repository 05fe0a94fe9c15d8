' Stands in for ComponentOne C1Pdf (C1.C1Pdf.C1PdfDocument): fmPrtPreviewSlipNorravia's designer only
' creates one and sets these properties; nothing else uses it.
Namespace C1.C1Pdf

    Public Class C1PdfDocument
        Public Property RotateAngle As Single
        Public Property UniqueFontsPerPage As Boolean
        Public Property UseFastTextOut As Boolean
        Public Property UseFileCaching As Boolean
    End Class

End Namespace
