''' <summary>
''' The program as a child process for the exit test, since ending runs End, which stops the whole
''' process: opens the main window with one task and the list file named in args(0) in the status
''' bar, answers the exit question with the answer named in args(1) and closes the window.
''' </summary>
Module Kind
    Sub Main(ByVal args() As String)
        Ui.Run(Sub()
                   Dim fenster = Hauptfenster()
                   fenster.DataGridView1.Rows.Add("Zahnarzt", "15.12.2026", "10:00", "Erstellt", "")
                   fenster.ToolStripStatusLabel1.Text = args(0)
                   Antworte([Enum].Parse(GetType(DialogResult), args(1)))
                   fenster.Close()
                   Console.WriteLine("noch offen")
               End Sub)
    End Sub
End Module
