' Stands in for ComponentOne namespaces the program imports but uses nothing from (C1.Win.C1Command,
' C1.Win.C1Report, C1.Win.C1ReportLib): each holds one friend type so that the namespace exists.
' They import next to C1.Win.C1FlexGrid, so they must declare none of the grid's simple names.
Namespace C1.Win.C1Command
    Friend Class NamespaceMarker
    End Class
End Namespace

Namespace C1.Win.C1Report
    Friend Class NamespaceMarker
    End Class
End Namespace

Namespace C1.Win.C1ReportLib
    Friend Class NamespaceMarker
    End Class
End Namespace
