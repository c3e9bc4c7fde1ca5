Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub HauptfensterZeigtVierListenUndNeueAufgabeOeffnetDetail()
        Ui.Run(Sub()
                   Dim fenster = Hauptfenster()
                   ' The four tabs must appear in this order, and each grid must show the same
                   ' five default headers.
                   Assert.Equal({"Prio A", "Prio B", "Prio C", "Erledigt"}, fenster.TabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
                   For Each liste In {fenster.DataGridView1, fenster.DataGridView3, fenster.DataGridView4, fenster.DataGridView5}
                       Assert.Equal({"Aufgabe", "Datum", "Uhrzeit", "Status", "Detail"}, liste.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                   Next

                   fenster.neueadresse.PerformClick()
                   ' Lets the form opened by the click finish showing before its state is checked.
                   Application.DoEvents()
                   Dim detail = Global.Aufgaben4.My.MyProject.Forms.Detail
                   Assert.True(detail.Visible)
                   ' The new task's Detail form must offer exactly these three choices in
                   ' ComboBox2 and start its status at Erstellt.
                   Assert.Equal({"15 min", "30 min", "1 Tag"}, detail.ComboBox2.Items.Cast(Of String))
                   Assert.Equal("Erstellt", detail.ComboBox3.Text)
               End Sub)
    End Sub
End Class
