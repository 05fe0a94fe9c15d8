''' <summary>
''' Mono's ShowDialog throws when the window it shows disposes itself before its modal loop runs, as the program's searches
''' (a single match), direct prints and the system password gate do from Load or a click. Their Me.Dispose() therefore ends
''' a modal window as .NET's ShowDialog does: the window closes with DialogResult Cancel (unless one is set), and is disposed
''' once ShowDialog has destroyed its handle.
''' </summary>
Friend Module modModalDispose
    Private ReadOnly Pending As New HashSet(Of Form)

    Friend Sub DisposeModal(f As Form, dispose As Action)
        If Not f.Modal Then
            dispose()
            Return
        End If
        If f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
        If Not Pending.Add(f) Then Return
        ' Disposing destroys the handle again; only the first HandleDestroyed disposes.
        AddHandler f.HandleDestroyed, Sub()
                                          If Pending.Remove(f) Then dispose()
                                      End Sub
    End Sub
End Module

Partial Class fmFindSite
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmPrtPreviewSlipMech
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmPrtPreviewSlipNorravia
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmReport
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmSlipFindAllClientMech
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmSlipFindAllClientNorravia
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmSlipFindClientMech
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmSlipFindClientNorravia
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmSlipFindGds
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class

Partial Class fmSystemPassword
    Public Overloads Sub Dispose()
        DisposeModal(Me, Sub() MyBase.Dispose())
    End Sub
End Class
