''' <summary>
''' A form class that declares no members or handlers here.
''' </summary>
Public Class fmInputXlsClient

End Class
