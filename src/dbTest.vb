''' <summary>
''' Fills LightERPDataSet's 구매발주디테일 table using the slip number typed in the toolbar, after Load
''' points the table adapter at modDatabase's connection string, and Button1 appends a new row
''' through the binding source.
''' </summary>
Public Class dbTest

    Private Sub FillToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillToolStripButton.Click
        Try
            Me.구매발주디테일TableAdapter.Fill(Me.LightERPDataSet.구매발주디테일, SlipNoToolStripTextBox.Text)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub dbTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set on Load so every later Fill uses modDatabase's connection string.
        Me.구매발주디테일TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        구매발주디테일BindingSource.AddNew()
    End Sub

End Class
