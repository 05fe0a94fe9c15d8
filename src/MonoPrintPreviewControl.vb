''' <summary>
''' The statement previews' PrintPreviewControl. Mono's control prints its document while it paints, and paints again inside
''' the modal loop of any message box that the PrintPage code shows, so it prints again and again; .NET's control computes
''' its pages once. Here a paint that comes during that printing waits until the pages are done.
''' </summary>
Friend Class MonoPrintPreviewControl
    Inherits PrintPreviewControl
    Private _painting, _missed As Boolean

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If _painting Then
            _missed = True
            Return
        End If
        _painting = True
        Try
            MyBase.OnPaint(e)
        Finally
            _painting = False
        End Try
        If _missed Then
            _missed = False
            Invalidate()
        End If
    End Sub
End Class
