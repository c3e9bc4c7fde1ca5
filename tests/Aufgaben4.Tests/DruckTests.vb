Imports System.IO
Imports Xunit

Public Class DruckTests

    ''' <summary>The folder the PDF printer writes to: PDF in the user's home from /etc/passwd.</summary>
    Private Shared ReadOnly ablage As String = Path.Combine(File.ReadAllLines("/etc/passwd").Select(Function(z) z.Split(":"c)).First(Function(f) f(0) = Environment.UserName)(5), "PDF")

    ''' <summary>Prints through Datei > Drucken on the PDF printer in landscape and returns each page's text; pdf is the file printed.</summary>
    Private Shared Function Drucken(ByVal fenster As Global.Aufgaben4.Aufgaben4, Optional ByRef pdf As String = Nothing) As String()
        ' Snapshot of the PDFs already in the folder, so the new file can be found by set
        ' difference. When the folder does not exist yet, an empty array is used.
        Dim vorher = If(Directory.Exists(ablage), Directory.GetFiles(ablage, "*.pdf"), {})
        Antworte(DialogResult.OK, "1")
        fenster.DruckenToolStripMenuItem.PerformClick()
        ' Polls up to 120 times at 500 ms, about a minute, until a new PDF with nonzero length
        ' appears. If none appears, pdf is left as Nothing.
        For warten = 1 To 120
            pdf = If(Directory.Exists(ablage), Directory.GetFiles(ablage, "*.pdf").Except(vorher).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing AndAlso New FileInfo(pdf).Length > 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        ' One more second of waiting: a nonzero length shows only that writing has begun, not that
        ' the file is complete.
        Threading.Thread.Sleep(1000)
        ' -layout keeps the page's column arrangement in the text. "-" sends the output to
        ' standard output, which is read to its end here.
        Dim text = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
        ' pdftotext ends each page with a form feed (character 12). Splitting on it and dropping
        ' blank pieces, such as the one after the last feed, gives one string per page.
        Return text.Split(ChrW(12)).Where(Function(seite) seite.Trim() <> "").ToArray()
    End Function

    <Fact>
    Public Sub DruckenZeigtAlleVierListen()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.DataGridView1.Rows.Add("Einkaufen", "15.12.2026", "10:00", "Erstellt", "Milch")
                   fenster.DataGridView1.Rows.Add("Zahnarzt", "16.12.2026", "9:30", "In Arbeit", "")
                   fenster.DataGridView4.Rows.Add("Keller", "21.12.2026", "14:00", "Information", "")
                   fenster.DataGridView5.Rows.Add("Post", "14.12.2026", "8:00", "Fertig", "")
                   Dim seiten = Drucken(fenster)
                   ' With this few rows, all lists fit on one page.
                   Assert.Single(seiten)
                   ' Checks column captions, status texts and cell texts taken from the three
                   ' grids that received rows.
                   For Each wort In {"Aufgabe", "Datum", "Uhrzeit", "Status", "Detail", "Einkaufen", "Milch", "Zahnarzt", "In Arbeit", "Keller", "Post", "Fertig"}
                       Assert.Contains(wort, seiten(0))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EineLangeListeGehtAufDerZweitenSeiteWeiter()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   ' 45 rows in the first grid plus 40 in the third overflow one page. The test
                   ' expects exactly three pages.
                   For i = 1 To 45
                       fenster.DataGridView1.Rows.Add("Aufgabe " & i, "15.12.2026", "10:00", "Erstellt", "")
                   Next
                   For i = 1 To 40
                       fenster.DataGridView3.Rows.Add("Steuer " & i, "20.12.2026", "12:00", "Erstellt", "")
                   Next
                   Dim pdf As String = Nothing
                   Dim seiten = Drucken(fenster, pdf)
                   Assert.Equal(3, seiten.Length)
                   ' The trailing space tells "Aufgabe 1" apart from "Aufgabe 10" through "Aufgabe
                   ' 19".
                   Assert.Contains("Aufgabe 1 ", seiten(0))
                   Assert.Contains("Aufgabe 45", seiten(1))
                   ' Prio B begins below the end of Prio A, and every task of both lists is printed
                   Assert.True(seiten(1).IndexOf("Aufgabe 45") < seiten(1).IndexOf("Steuer 1 "))
                   ' The pages are joined, so each task counts whichever page it lands on. The
                   ' trailing space again keeps each number distinct.
                   For i = 1 To 45
                       Assert.Contains("Aufgabe " & i & " ", String.Concat(seiten))
                   Next
                   For i = 1 To 40
                       Assert.Contains("Steuer " & i & " ", String.Concat(seiten))
                   Next
                   ' both pages draw their tasks at the same size: the height of each page's last task word,
                   ' "Aufgabe" before its number
                   Dim boxen = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
                   ' -bbox writes each word with its box. Splitting on "<page " and skipping the
                   ' head gives one chunk per page. On the first two pages, the regex takes the
                   ' last "Aufgabe" word followed by a number word, and its height is computed as
                   ' yMax minus yMin. The invariant culture makes "." the decimal separator.
                   Dim höhen = Text.RegularExpressions.Regex.Split(boxen, "<page ").Skip(1).Take(2).Select(Function(seite) Text.RegularExpressions.Regex.Matches(seite, "yMin=""([\d.]+)"" xMax=""[\d.]+"" yMax=""([\d.]+)"">Aufgabe</word>\s*<word[^>]*>\d+<").Cast(Of Text.RegularExpressions.Match)().Last()).Select(Function(m) Double.Parse(m.Groups(2).Value, Globalization.CultureInfo.InvariantCulture) - Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)).ToArray()
                   ' Precision 1 compares the two heights rounded to one decimal place.
                   Assert.Equal(höhen(0), höhen(1), 1)
               End Sub)
    End Sub
End Class
