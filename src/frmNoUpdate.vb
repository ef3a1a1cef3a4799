''' <summary>
''' Notice shown when no newer version is found; ButtonX1 closes it.
''' </summary>
Public Class frmNoUpdate

    
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

End Class
