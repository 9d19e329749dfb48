' Stand-in for the Inventor API, which no registry serves and which only runs inside the CAD
' system itself. It holds just what IV_Class calls: the running application, its active
' document and the document's property sets with Title, Company and Project.
Imports System.Runtime.InteropServices
Imports HarmonyLib

Public Class Application
    Private Shared Running As Application

    Public Property ActiveDocument As Document

    ''' <summary>
    ''' Like starting Inventor, this makes the new instance the running one that
    ''' Marshal.GetActiveObject("Inventor.Application") finds. Mono has no running-object table,
    ''' so the first instance patches that call.
    ''' </summary>
    Public Sub New()
        If Running Is Nothing Then
            Dim Original = GetType(Marshal).GetMethod("GetActiveObject", {GetType(String)})
            Dim Prefix = GetType(Application).GetMethod(NameOf(GetActiveObject), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
            Call New Harmony("Inventor.Application").Patch(Original, New HarmonyMethod(Prefix))
        End If
        Running = Me
    End Sub

    ' Answers "Inventor.Application" with the running instance; other ProgIDs go on to the original.
    Private Shared Function GetActiveObject(__0 As String, ByRef __result As Object) As Boolean
        If __0 <> "Inventor.Application" Then Return True
        __result = Running
        Return False
    End Function
End Class

Public Class Document
    Public ReadOnly Property PropertySets As New PropertySets
End Class

Public Class PartDocument
    Inherits Document
End Class

Public Class AssemblyDocument
    Inherits Document
End Class

''' <summary>
''' The property sets of a new document, each value an empty string.
''' </summary>
Public Class PropertySets
    Implements IEnumerable

    Private ReadOnly Sets As New List(Of PropertySet) From {
        New PropertySet("Inventor Summary Information", "Title"),
        New PropertySet("Inventor Document Summary Information", "Company"),
        New PropertySet("Design Tracking Properties", "Project")}

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Sets.GetEnumerator()
    End Function
End Class

Public Class PropertySet
    Implements IEnumerable

    Private ReadOnly Properties As New List(Of [Property])

    ' The stand-in names a set alike internally and for display.
    Public ReadOnly Property InternalName As String
    Public ReadOnly Property DisplayName As String

    Public Sub New(Name As String, ParamArray PropertyNames As String())
        InternalName = Name
        DisplayName = Name
        For Each PropertyName In PropertyNames
            Properties.Add(New [Property](PropertyName))
        Next
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Properties.GetEnumerator()
    End Function
End Class

Public Class [Property]
    Public ReadOnly Property Name As String
    Public Property Value As Object = ""

    Public Sub New(Name As String)
        Me.Name = Name
    End Sub
End Class
