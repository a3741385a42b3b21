''' <summary>
''' The first-run window. main_Load shows it through its default instance, and timrdefault_Tick
''' enables Continue once the default backups are exported.
''' </summary>
Public Class frmfirstrun

    Private Sub btncontinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncontinue.Click
        Me.Close()
    End Sub
End Class
