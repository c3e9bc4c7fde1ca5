' Stand-in for the Windows_Kontakte library that the contacts import of Aufgaben 4 calls: reads
' one field of a Windows Contacts .contact file (XML in the namespace
' http://schemas.microsoft.com/Contact). Only reading ("Lesen") is used by the program.
Imports System.Xml.Linq

Public Class Kontakte
    Private Shared ReadOnly c As XNamespace = "http://schemas.microsoft.com/Contact"

    ''' <summary>
    ''' Returns the text of the field named feld in the contact file datei when modus is "Lesen",
    ''' or "" where the file has no such field.
    ''' </summary>
    Public Shared Function Kontakt_LesenUndAndern(ByVal feld As String, ByVal wert As String, ByVal datei As String, ByVal modus As String) As String
        If modus <> "Lesen" Then Return ""
        Dim kontakt = XDocument.Load(datei)
        Select Case feld
            Case "VollständigerName" : Return Lesen(kontakt, "Name", "FormattedName", Nothing)
            Case "Vorname" : Return Lesen(kontakt, "Name", "GivenName", Nothing)
            Case "Nachname" : Return Lesen(kontakt, "Name", "FamilyName", Nothing)
            Case "TelefonArbeit" : Return Lesen(kontakt, "PhoneNumber", "Number", "Business")
            Case "TelefonPrivat" : Return Lesen(kontakt, "PhoneNumber", "Number", "Personal")
            Case "Mobile" : Return Lesen(kontakt, "PhoneNumber", "Number", "Cellular")
            Case "StrassePriv" : Return Lesen(kontakt, "PhysicalAddress", "Street", Nothing)
            Case "OrtPriv" : Return Lesen(kontakt, "PhysicalAddress", "Locality", Nothing)
            Case "Geburtstag" : Return Lesen(kontakt, "Date", "Value", "Birthday")
            Case "eMail" : Return Lesen(kontakt, "EmailAddress", "Address", Nothing)
            Case "HpPrivat" : Return Lesen(kontakt, "Url", "Value", Nothing)
        End Select
        Return ""
    End Function

    ''' <summary>The child kind of the first element named element whose labels end in label.</summary>
    Private Shared Function Lesen(ByVal kontakt As XDocument, ByVal element As String, ByVal kind As String, ByVal label As String) As String
        For Each eintrag In kontakt.Descendants(c + element)
            If label Is Nothing OrElse eintrag.Descendants(c + "Label").Any(Function(l) l.Value.EndsWith(label)) Then
                Dim teil = eintrag.Element(c + kind)
                If teil IsNot Nothing Then Return teil.Value
            End If
        Next
        Return ""
    End Function
End Class
