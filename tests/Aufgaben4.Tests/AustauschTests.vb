Imports System.IO
Imports Xunit

Public Class AustauschTests
    ''' <summary>
    ''' A new folder under the temp path, named by a fresh GUID. xUnit builds a new class instance
    ''' for each test, so each test writes its export, import and contact files into its own folder.
    ''' </summary>
    Private ReadOnly ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    <Fact>
    Public Sub ExportSchreibtKopfzeileUndAufgaben()
        Dim datei = Path.Combine(ordner, "export.csv")
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.DataGridView1.Rows.Add("Brötchen", "15.12.2026", "10:00", "Erstellt", "")
                   fenster.DataGridView1.Rows.Add("Arzt", "16.12.2026", "9:30", "In Arbeit", "Termin")
                   ' A row given only two values leaves its other cells empty. The expected line
                   ' shows those cells exported as empty fields, so the line still has five
                   ' fields.
                   fenster.DataGridView1.Rows.Add("Post", "17.12.2026")
                   ' The semicolon inside the task text forces quoting. The expected line wraps
                   ' only that field in double quotes, and the empty fields stay bare.
                   fenster.DataGridView1.Rows.Add("Brief; Karte", "18.12.2026", "", "", "")
                   Antworte(datei, DialogResult.OK)
                   fenster.ExportToolStripMenuItem.PerformClick()
               End Sub)
        ' The expected file is a header line built from the column captions, then one line per row
        ' in grid order with fields joined by ';'. Four rows give five lines.
        Assert.Equal({"Aufgabe;Datum;Uhrzeit;Status;Detail", "Brötchen;15.12.2026;10:00;Erstellt;", "Arzt;16.12.2026;9:30;In Arbeit;Termin", "Post;17.12.2026;;;", """Brief; Karte"";18.12.2026;;;"}, File.ReadAllLines(datei))
    End Sub

    <Fact>
    Public Sub OutlookDateiWirdNachPrioAImportiert()
        Dim datei = Path.Combine(ordner, "outlook.csv")
        ' The second data line has only four fields and the last has eleven, which is more than
        ' the nine cells the assertion below reads back.
        File.WriteAllLines(datei, {"Betreff;Datum;Uhrzeit;Status;Notiz", "Arzt;16.12.2026;9:30;offen;Termin", "Post;17.12.2026;8:00;offen", "Bank;18.12.2026;11:00;offen;Konto;f6;f7;f8;f9;f10;f11"})
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   Antworte(datei)
                   fenster.OutlookToolStripMenuItem.PerformClick()
                   ' After the import the grid keeps its own first five captions. The file's
                   ' header line is not used for captions and lands as an ordinary first row.
                   Assert.Equal({"Aufgabe", "Datum", "Uhrzeit", "Status", "Detail"}, fenster.DataGridView1.Columns.Cast(Of DataGridViewColumn).Take(5).Select(Function(c) c.HeaderText))
                   ' Each row reads back as nine cells joined by '|'. The 5-field header and the
                   ' 4-field Post line are padded with empty cells, and the Bank line loses f10
                   ' and f11.
                   Assert.Equal({"Betreff|Datum|Uhrzeit|Status|Notiz||||", "Arzt|16.12.2026|9:30|offen|Termin||||", "Post|17.12.2026|8:00|offen|||||", "Bank|18.12.2026|11:00|offen|Konto|f6|f7|f8|f9"}, Zeilen(fenster.DataGridView1))
               End Sub)
    End Sub

    <Fact>
    Public Sub WindowsKontakteWerdenNachPrioAImportiert()
        ' On a Unix file system "C:" is an ordinary folder name, so this builds a relative
        ' C:/Users/<user>/Contacts tree inside the temp folder.
        Dim kontakte = Directory.CreateDirectory(Path.Combine(ordner, "C:", "Users", Environment.UserName, "Contacts")).FullName
        ' This card has one phone number with two labels. The expected row shows the number in the
        ' fourth cell.
        File.WriteAllText(Path.Combine(kontakte, "Anna.contact"), Kontakt("Anna Muster", "Hauptstr. 1", "Berlin", "<c:PhoneNumberCollection><c:PhoneNumber><c:Number>030 123</c:Number><c:LabelCollection><c:Label>Voice</c:Label><c:Label>Personal</c:Label></c:LabelCollection></c:PhoneNumber></c:PhoneNumberCollection>"))
        ' This card has no phone section, so its fourth cell stays empty.
        File.WriteAllText(Path.Combine(kontakte, "Ben.contact"), Kontakt("Ben Beispiel", "Weg 2", "Hamburg", ""))
        Dim vorher = Environment.CurrentDirectory
        ' With the working directory on the temp folder, a relative path of the C:/Users shape
        ' finds the fake tree. The Finally puts it back even when an assertion fails, because the
        ' whole test process shares it.
        Environment.CurrentDirectory = ordner
        Try
            Ui.Run(Sub()
                       LetzteListe("")
                       Dim fenster = Hauptfenster()
                       Antworte(DialogResult.OK)
                       fenster.WindowsKontakteToolStripMenuItem.PerformClick()
                       ' The rows are sorted before comparing, so the result does not depend on
                       ' the order in which the directory listing returns the files.
                       Assert.Equal({"Anna Muster|Hauptstr. 1|Berlin|030 123|", "Ben Beispiel|Weg 2|Hamburg||"}, Zeilen(fenster.DataGridView1).OrderBy(Function(z) z))
                   End Sub)
        Finally
            Environment.CurrentDirectory = vorher
        End Try
    End Sub

    ''' <summary>
    ''' Builds the XML of a contact file with a formatted name and one postal address. The text in
    ''' weitere goes in unchanged before the closing tag, so it must be empty or markup using the c
    ''' prefix.
    ''' </summary>
    Private Shared Function Kontakt(ByVal name As String, ByVal strasse As String, ByVal ort As String, ByVal weitere As String) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8""?><c:contact c:Version=""1"" xmlns:c=""http://schemas.microsoft.com/Contact"">" &
               "<c:NameCollection><c:Name><c:FormattedName>" & name & "</c:FormattedName></c:Name></c:NameCollection>" &
               "<c:PhysicalAddressCollection><c:PhysicalAddress><c:Street>" & strasse & "</c:Street><c:Locality>" & ort & "</c:Locality></c:PhysicalAddress></c:PhysicalAddressCollection>" &
               weitere & "</c:contact>"
    End Function
End Class
