''' <summary>
''' Values shared by the main window and the Detail dialog: the open tab, the drag and drop state,
''' the print format, the reminder state and the version found by the update check.
''' </summary>
Module Allgemein
    Public tapindex As Integer
    Public dragIndex As Integer
    Public fromIndex As Integer
    Public dragRect As Rectangle
    Public sf As New StringFormat
    Public erinzeit As String
    Public checkein As Integer
    Public vaktuell As String
    Public format As String
End Module
