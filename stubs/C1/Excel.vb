' Stands in for ComponentOne C1Excel (C1.C1Excel.C1XLBook): fmPrtPreviewSlipNorravia's designer only
' creates one and sets its CompatibilityMode; nothing else uses it. Twelve files import C1.C1Excel
' next to C1.Win.C1FlexGrid, so this namespace must declare none of the grid's simple names.
Namespace C1.C1Excel

    Public Enum CompatibilityMode
        Excel2007
    End Enum

    Public Class C1XLBook
        Public Property CompatibilityMode As CompatibilityMode = CompatibilityMode.Excel2007
    End Class

End Namespace
