''' <summary>
''' Holds a project's title, project and company in iProps under English keys, plus a display label,
''' for example "Projekt: P1; Titel: T1".
''' </summary>
Public Class Projekt
    Public iProps As New Dictionary(Of String, String)
    Public Keys() As String = {"Titel", "Projekt", "Firma"}
    Public Bezeichnung As String
    Public Sub New(ByVal Titel As String, ByVal Projekt As String, ByVal Firma As String)
        iProps.Add("Title", Titel)
        iProps.Add("Project", Projekt)
        iProps.Add("Company", Firma)
        Bezeichnung = String.Format("Projekt: {0}; Titel: {1}", Projekt, Titel)
    End Sub
End Class
