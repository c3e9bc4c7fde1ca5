Imports System.Reflection
Imports Xunit

Public Class ErinnerungTests

    <Fact>
    Public Sub EinTagErinnertAnHeutigeAufgabenAusDemDetail()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   ' Only "Heute" is expected among the reminders, so this row dated tomorrow
                   ' checks that a later task gives no message.
                   fenster.DataGridView3.Rows.Add("Morgen", Today.AddDays(1).ToShortDateString(), "10:00", "Erstellt", "")
                   fenster.neueadresse.PerformClick()
                   Dim detail = Global.Aufgaben4.My.MyProject.Forms.Detail
                   detail.TextBox1.Text = "Heute"
                   ' Ticking the reminder box with "1 Tag" is expected to switch the bell on in
                   ' the main window and select value "3" in RibbonComboBox5.
                   detail.CheckBox1.Checked = True
                   detail.ComboBox2.Text = "1 Tag"
                   detail.okbutton.PerformClick()
                   Assert.True(fenster.RibbonButton15.Checked)
                   Assert.Equal("3", fenster.RibbonComboBox5.SelectedValue)

                   Antworte(DialogResult.OK, DialogResult.OK)
                   fenster.ErinnerungToolStripMenuItem.PerformClick()
                   Assert.Equal({"Heute ist heute fällig"}, Meldungen)

                   ' Clicking the bell button again switches it off and disables the lead-time
                   ' combo. Afterwards the reminder command leaves the message list as it was.
                   fenster.RibbonButton15.PerformClick()
                   Assert.False(fenster.RibbonComboBox5.Enabled)
                   fenster.ErinnerungToolStripMenuItem.PerformClick()
                   Assert.Equal({"Heute ist heute fällig"}, Meldungen)
               End Sub)
    End Sub

    <Fact>
    Public Sub FuenfzehnMinutenVorherErinnertDerTimer()
        ' Steps off second zero so the test does not start exactly on a minute boundary before the
        ' times below are cut to whole minutes.
        If Now.Second = 0 Then Threading.Thread.Sleep(1000)
        Dim faellig = Now.AddMinutes(15)
        ' Close to midnight the due time would fall on the next day while the rows carry today's
        ' date, so the test returns without asserting.
        If faellig.Date <> Today Then Return
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.DataGridView4.Rows.Add("Zahnarzt", Today.ToShortDateString(), faellig.ToString("HH:mm"), "Erstellt", "")
                   ' A second task 20 minutes ahead lies outside the 15-minute window and must not
                   ' add a message.
                   fenster.DataGridView4.Rows.Add("Später", Today.ToShortDateString(), faellig.AddMinutes(5).ToString("HH:mm"), "Erstellt", "")
                   fenster.RibbonButton15.PerformClick()
                   Assert.True(fenster.RibbonComboBox5.Enabled)
                   ' Selects RibbonButton16 as the lead time. The expected message shows it as 15
                   ' minutes.
                   fenster.RibbonComboBox5.SelectedItem = fenster.RibbonButton16
                   Antworte(DialogResult.OK, DialogResult.OK)
                   ' Timer.OnTick is protected, so reflection calls it to raise one Tick at once
                   ' instead of waiting for the interval.
                   Dim ticken = Sub() fenster.Timer2.GetType().GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fenster.Timer2, {EventArgs.Empty})
                   ticken()
                   Assert.Equal({"Zahnarzt ist in 15 Min. fällig"}, Meldungen)

                   ' with the bell off the timer reminds no more
                   fenster.RibbonButton15.PerformClick()
                   Antworte(DialogResult.OK)
                   ' A tick after switching the bell off leaves the messages unchanged.
                   ticken()
                   Assert.Equal({"Zahnarzt ist in 15 Min. fällig"}, Meldungen)
               End Sub)
    End Sub

    <Fact>
    Public Sub TonUndErinnerungBleibenNachSpeichernUndStart()
        ' A unique temp file, so the later runs load the settings this test saved.
        Dim datei = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.DataGridView1.Rows.Add("A", "15.12.2026", "10:00", "Erstellt", "")
                   fenster.DataGridView1.Rows.Add("B", "15.12.2026", "10:00", "Erstellt", "")
                   ' Switches RibbonButton43 and the bell on. The later runs expect both states to
                   ' survive saving and a new start.
                   fenster.RibbonButton43.PerformClick()
                   fenster.RibbonButton15.PerformClick()
                   Assert.True(fenster.RibbonButton43.Checked)
                   ' Row 0 is made current, so the delete, confirmed with Yes, removes task A.
                   ' Moving down on the single remaining row leaves B as it is.
                   fenster.DataGridView1.CurrentCell = fenster.DataGridView1(0, 0)
                   Antworte(DialogResult.Yes)
                   fenster.adresselöschen.PerformClick()
                   fenster.NachUntenToolStripMenuItem1.PerformClick()
                   Assert.Equal({"B|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView1))
                   ' The status label is set to the temp file path before Speichern is clicked.
                   fenster.ToolStripStatusLabel1.Text = datei
                   fenster.SpeichernToolStripMenuItem.PerformClick()
               End Sub)
        ' A new Hauptfenster() still shows both toggles on, so they were saved and loaded again.
        ' Switching them off and saving lets the third run check that the off state is kept too.
        Ui.Run(Sub()
                   Dim fenster = Hauptfenster()
                   Assert.True(fenster.RibbonButton43.Checked)
                   Assert.True(fenster.RibbonButton15.Checked)
                   fenster.RibbonButton43.PerformClick()
                   fenster.RibbonButton15.PerformClick()
                   fenster.SpeichernToolStripMenuItem.PerformClick()
               End Sub)
        Ui.Run(Sub()
                   Dim fenster = Hauptfenster()

                   Assert.False(fenster.RibbonButton43.Checked)
                   Assert.False(fenster.RibbonButton15.Checked)
               End Sub)
    End Sub
End Class
