Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps on a thread of their own, as the program's UI thread: the program's
''' default form instances (My.Forms) belong to that thread, so every test starts a fresh window.
''' </summary>
Module Ui
    Sub Run(ByVal schritte As Action)
        Antworten.Clear()
        Meldungen.Clear()
        Dim fehler As Exception = Nothing
        Dim faden As New Thread(Sub()
                                    Try
                                        schritte()
                                    Catch ex As Exception
                                        fehler = ex
                                    Finally
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                            f.Dispose()
                                        Next
                                    End Try
                                End Sub)
        faden.SetApartmentState(ApartmentState.STA)
        faden.Start()
        faden.Join()
        If fehler IsNot Nothing Then Throw New Exception(fehler.ToString())
    End Sub

    ''' <summary>The program's main window, shown as at start.</summary>
    Function Hauptfenster() As Global.Aufgaben4.Aufgaben4
        Dim fenster = Global.Aufgaben4.My.MyProject.Forms.Aufgaben4
        fenster.Show()
        Application.DoEvents()
        Return fenster
    End Function

    Private ReadOnly Antworten As New Queue(Of Object)

    ''' <summary>The texts of the message boxes answered so far in this test.</summary>
    Friend ReadOnly Meldungen As New List(Of String)

    ''' <summary>
    ''' Answers the next boxes the program shows, in order: a DialogResult answers a message box
    ''' (OK confirms a print, file, font or colour dialog, Cancel cancels a file dialog), a text fills
    ''' a file dialog's name or an input box and confirms it.
    ''' </summary>
    Sub Antworte(ByVal ParamArray antwort() As Object)
        For Each a In antwort
            Antworten.Enqueue(a)
        Next
        Dim uhr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler uhr.Tick, Sub()
                                 If Antworten.Count = 0 Then uhr.Stop() : Return
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     Dim naechste = Antworten.Peek()
                                     Dim art = f.GetType().Name
                                     If art = "MessageBoxForm" AndAlso TypeOf naechste Is DialogResult Then
                                         Meldungen.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                                         f.DialogResult = CType(Antworten.Dequeue(), DialogResult)
                                     ElseIf art = "DialogForm" AndAlso TypeOf naechste Is DialogResult Then
                                         Dim knopf = If(CType(Antworten.Dequeue(), DialogResult) = DialogResult.Cancel, f.CancelButton, If(f.AcceptButton, Alle(f).OfType(Of Button).First(Function(k) k.Text = "OK")))
                                         knopf.PerformClick()
                                     ElseIf art = "DialogForm" Then
                                         Alle(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = CStr(Antworten.Dequeue())
                                         f.AcceptButton.PerformClick()
                                     ElseIf f.GetType() Is GetType(Form) AndAlso TypeOf naechste Is String Then
                                         Alle(f).OfType(Of TextBox).First().Text = CStr(Antworten.Dequeue())
                                         f.AcceptButton.PerformClick()
                                     End If
                                 Next
                             End Sub
        uhr.Start()
    End Sub

    ''' <summary>Every control inside a form.</summary>
    Function Alle(ByVal f As Control) As IEnumerable(Of Control)
        Return f.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Alle(c)))
    End Function

    ''' <summary>The cell texts of a grid's rows, each row joined with "|".</summary>
    Function Zeilen(ByVal liste As DataGridView) As String()
        Return liste.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
    End Function

    ''' <summary>Points the registry's last list at the given file, as a save does.</summary>
    Sub LetzteListe(ByVal datei As String)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", datei)
    End Sub
End Module
