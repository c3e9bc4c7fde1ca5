''' <summary>
''' Tells that the version found by the update check (vaktuell) is available.
''' </summary>
Public Class Update1

    Private Sub Update1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Version " & vaktuell & " ist verfügbar."
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
