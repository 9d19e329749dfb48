' Fills iProperties of the active Inventor document from a remembered project. Start attaches to
' the running Inventor and continues only when a mandatory property is blank. It then loads up to
' eight stored projects from the application settings, lets the user pick or create one, and
' writes that project's values into the document. The shared project list is kept with the last
' chosen or created project first, and it is saved back to eight settings slots after each change.
Imports Inventor

Public Class ClassMain
    ''' <summary>
    ''' Holds at most eight projects, the most recently chosen or created first; outside
    ''' Projektliste_Save it contains no Nothing entries.
    ''' </summary>
    Friend Shared ProjList As New List(Of Projekt)
    Public Shared WahlProjekt As Projekt
    Private Shared IV_App As Inventor.Application
    Private Shared IV_Doc As Inventor.Document
    Private Shared IV_Part As Inventor.PartDocument
    Private Shared IV_BG As Inventor.AssemblyDocument
    Private Shared PropSets As Inventor.PropertySets
    Private Shared iPropNotwendig As String() = {"Title", "Project"} 'Pflichtwerte
    Private Shared iPropSonst As String() = {"Company"} 'weitere i-Properties die noch übetragen werden  
    ''' <summary>
    ''' Property names in the order their values are stored in each settings slot; Start fills it
    ''' before anything is saved or written.
    ''' </summary>
    Private Shared NamenListe As New List(Of String)

    Public Shared Sub Start()
        Try
            'Aktives Dokument ermitteln
            IV_App = System.Runtime.InteropServices.Marshal.GetActiveObject("Inventor.Application")
            IV_Doc = IV_App.ActiveDocument
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Inventor ist nicht gestartet")
            Exit Sub
        End Try

        'Pflichtfelder leer ?
        If Not iPropDoc_leer(iPropNotwendig) Then

        Else
            NamenListe.AddRange(iPropNotwendig)
            NamenListe.AddRange(iPropSonst)

            Projektliste_Load()

            ' With no stored project the user is asked to create one; the second check covers a
            ' cancelled creation dialog.
            If ProjList.Count < 1 Then
                ProjList = New List(Of Projekt)
                ProjektNeu()
            End If
            If ProjList.Count > 0 Then
                'AktivierungsDlg zur Auswahl des aktuellen Projektes
                Using D_ProjAuswahl As New Dialg_ProjAusw

                    If D_ProjAuswahl.ShowDialog() = DialogResult.OK Then
                        WahlProjekt = ProjList(D_ProjAuswahl.index)
                        ' Moving the pick to index 0 and saving puts the most recently used
                        ' project at the top of the list next time.
                        ProjList.Remove(WahlProjekt)
                        ProjList.Insert(0, WahlProjekt)
                        Projektliste_Save()
                        'Setzen der Standartwerte
                        iProp_schreiben(NamenListe)
                    Else
                        WahlProjekt = Nothing
                        Exit Sub
                    End If
                End Using
            End If
        End If

    End Sub
    ''' <summary>
    ''' Schreibt die angegebenen i-Propertys mit dem Wert des aktuellen Projektes
    ''' </summary>
    Friend Shared Sub iProp_schreiben(ByVal Namen As List(Of String))
        For Each P In Namen
            If IV_Doc Is Nothing Then
                MessageBox.Show("Es ist kein Dokument aktiv")
                Exit Sub
            End If

            PropSets = IV_Doc.PropertySets
            ' Each value comes from the selected project's iProps, keyed by the same property
            ' name.
            GetProperty(PropSets, P).Value = WahlProjekt.iProps.Item(P)
        Next

    End Sub
    ''' <summary>
    ''' Prüft, ob eine der angegebenen i-Properties im aktiven Dokument leer ist. Gibt True zurück, wenn ein Wert leer ist.
    ''' </summary>
    Friend Shared Function iPropDoc_leer(ByVal Namen As String()) As Boolean
        ' Without a document the function ends with the default False, so Start treats the
        ' document as having nothing blank.
        If IV_Doc Is Nothing Then
            MessageBox.Show("Es ist kein Dokument aktiv")
            Exit Function
        End If
        PropSets = IV_Doc.PropertySets
        Dim p As Inventor.Property

        For i As Integer = 0 To Namen.Count - 1
            p = GetProperty(PropSets, Namen(i))
            ' Properties not found in any set are skipped rather than counted as blank.
            If p IsNot Nothing Then
                If p.Value.ToString.Trim = "" Then Return True
            End If
        Next
        Return False
    End Function

    Friend Shared Function GetProperty(ByVal PropertySets As PropertySets, ByVal Suchname As String) As Inventor.Property
        ' Searches every property of every set in turn; the first property whose Name matches is
        ' returned, and Nothing if none matches.
        For Each PS As PropertySet In PropertySets
            Debug.Print(PS.InternalName & " : " & PS.DisplayName)
            For Each p As Inventor.Property In PS
                Dim tmpObj As Object

                ' Reading Value is guarded, so a property whose value cannot be read or is Nothing
                ' prints as empty instead of stopping the search.
                Try
                    tmpObj = p.Value
                    If tmpObj Is Nothing Then
                        tmpObj = ""
                    End If

                Catch ex As Exception
                    tmpObj = ""
                End Try
                Debug.Print("Name: " & p.Name & " : " & tmpObj.ToString)
                If p.Name = Suchname Then Return p

            Next

        Next
        Return Nothing
    End Function



    Friend Shared Sub ProjektNeu()
        Using Frm As New Dialg_Neu
            If Frm.ShowDialog = DialogResult.OK Then
                ProjList.Insert(0, Frm.Projekt_Neu)
                ' Trims the list to eight entries: with eight stored projects, inserting a new one
                ' drops the last entry.
                While ProjList.Count >= 9
                    ProjList.RemoveAt(ProjList.Count - 1)
                End While
                Projektliste_Save()
            End If
        End Using
    End Sub


#Region "ProjektListe speichern und laden , als Array in die Settings"
    Private Shared Sub Projektliste_Load()
        ProjList = New List(Of Projekt)


        ProjList.Add(Projekt_laden(My.Settings.Pro1))
        ProjList.Add(Projekt_laden(My.Settings.Pro2))
        ProjList.Add(Projekt_laden(My.Settings.Pro3))
        ProjList.Add(Projekt_laden(My.Settings.Pro4))
        ProjList.Add(Projekt_laden(My.Settings.Pro5))
        ProjList.Add(Projekt_laden(My.Settings.Pro6))
        ProjList.Add(Projekt_laden(My.Settings.Pro7))
        ProjList.Add(Projekt_laden(My.Settings.Pro8))
        ' Walking backwards keeps the indices valid while empty slots are removed.
        For i As Integer = ProjList.Count - 1 To 0 Step -1
            If ProjList.Item(i) Is Nothing Then ProjList.RemoveAt(i)
        Next

    End Sub
    ''' <summary>
    ''' Aus Array erstmal nur die ersten 3 Werte
    ''' </summary>
    Shared Function Projekt_laden(ByVal AL As ArrayList) As Projekt
        ' A slot that is missing or has fewer than three values counts as empty; only its first
        ' three values are used.
        If AL Is Nothing OrElse AL.Count < 3 Then Return Nothing
        Return New Projekt(AL(0).ToString, AL(1).ToString, AL(2).ToString)
    End Function

    Private Shared Sub Projektliste_Save()
        ' Pads the list to exactly eight entries so indices 0 to 7 exist below. For example, three
        ' projects give count 5 and five Nothing entries; eight projects give an empty array.
        If ProjList.Count < 9 Then
            Dim count = 8 - ProjList.Count
            Dim ArrProj(count - 1) As Projekt
            ProjList.AddRange(ArrProj)
        End If

        My.Settings.Pro1 = Projekt_Save(ProjList(0))
        My.Settings.Pro2 = Projekt_Save(ProjList(1))
        My.Settings.Pro3 = Projekt_Save(ProjList(2))
        My.Settings.Pro4 = Projekt_Save(ProjList(3))
        My.Settings.Pro5 = Projekt_Save(ProjList(4))
        My.Settings.Pro6 = Projekt_Save(ProjList(5))
        My.Settings.Pro7 = Projekt_Save(ProjList(6))
        My.Settings.Pro8 = Projekt_Save(ProjList(7))

        My.Settings.Save()

        ' Removes the padding again, so ProjList holds only real projects after saving.
        For i As Integer = ProjList.Count - 1 To 0 Step -1
            If ProjList.Item(i) Is Nothing Then ProjList.RemoveAt(i)
        Next
    End Sub

    Public Shared Function Projekt_Save(ByVal P As Projekt) As ArrayList
        ' Values are stored in NamenListe order, and Projekt_laden reads them back by position; a
        ' Nothing project yields a Nothing slot, which loading skips.
        If P IsNot Nothing Then
            Dim A As New ArrayList
            For Each Prop In NamenListe
                A.Add(P.iProps(Prop))
            Next
            Return A
        Else
            Return Nothing
        End If
    End Function

#End Region


End Class
