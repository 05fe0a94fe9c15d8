''' <summary>
''' Fills its labels with the program's name, version and registration details when the form loads,
''' and disposes of itself when the exit button is clicked.
''' </summary>
Public Class fmAbout

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form also closes it.
        Me.Dispose()
    End Sub

    Private Sub fmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblProgtitle.Text = Trim(modGlobalFunction.GetProgramName)
        Me.lblProgVer.Text = Trim(modGlobalFunction.GetProgramVersion)

        Me.lblCompanyName.Text = CMNAME.ToString
        Me.lblRegStatus.Text = CMREGSTATUS.ToString
        Me.lblRegDate.Text = CMREGDATE.ToString
    End Sub
End Class
