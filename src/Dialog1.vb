''' <summary>
''' Donation dialog: a short request and OK.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Aufgaben 4 ist kostenlos. Wenn Ihnen das Programm gefällt, freuen wir uns über eine Spende."
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
