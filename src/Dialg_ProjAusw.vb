''' <summary>
''' Lets the user pick a project from ClassMain.ProjList through a combo box that lists each
''' project's Bezeichnung in list order, so combo positions match list positions. Selecting an entry
''' loads that project into _wahlProjekt and shows its Company on the Firma button, which opens
''' Dialg_Firma_Edit to change it. OK leaves the chosen position in index for the caller. If the
''' list is empty at load, Dialg_Neu is shown to create the first project.
''' </summary>
Public Class Dialg_ProjAusw

    ''' <summary>
    ''' Takes SelectedIndex only on OK, which is -1 if nothing is selected; Cancel leaves it
    ''' unchanged.
    ''' </summary>
    Friend index As Integer

    Private _wahlProjekt As Projekt

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        index = CB_Auswahl.SelectedIndex
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialg_ProjAusw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        If ClassMain.ProjList.Count > 0 Then
            CB_Auswahl.Items.Clear()
            For i = 0 To ClassMain.ProjList.Count - 1
                CB_Auswahl.Items.Add(ClassMain.ProjList(i).Bezeichnung)
            Next i
            ' Setting the index raises SelectedIndexChanged, which fills _wahlProjekt and the
            ' button text.
            CB_Auswahl.SelectedIndex = 0
        Else
            Using dialg As New Dialg_Neu
                If dialg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ClassMain.ProjList.Insert(0, dialg.Projekt_Neu)
                    ' Keeps at most 8 projects by dropping the tail; with 8 already, the insert
                    ' makes 9 and the last one goes.
                    Do While ClassMain.ProjList.Count > 8
                        ClassMain.ProjList.RemoveAt(ClassMain.ProjList.Count - 1)
                    Loop
                    CB_Auswahl.Items.Add(dialg.Projekt_Neu.Bezeichnung)
                    CB_Auswahl.SelectedIndex = 0
                End If
            End Using
        End If
    End Sub

    Private Sub Neu_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Neu_Button.Click
        ClassMain.ProjektNeu()
        CB_Auswahl.Items.Clear()
        For i As Integer = 0 To ClassMain.ProjList.Count - 1
            CB_Auswahl.Items.Add(ClassMain.ProjList(i).Bezeichnung)
        Next i
        If CB_Auswahl.Items.Count > 0 Then CB_Auswahl.SelectedIndex = 0

    End Sub

    Private Sub CB_Auswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Auswahl.SelectedIndexChanged
        ' The index is valid only because the combo items mirror ProjList in the same order.
        _wahlProjekt = ClassMain.ProjList(CB_Auswahl.SelectedIndex)
        Firma_Button.Text = "Firma: " & _wahlProjekt.iProps("Company")
    End Sub

    Private Sub Firma_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Firma_Button.Click
        ' Stays Nothing when no entry was ever selected, e.g. after Dialg_Neu was cancelled.
        If _wahlProjekt Is Nothing Then Exit Sub
        Using dialg As New Dialg_Firma_Edit
            dialg.Text = String.Format("Firma für Projekt {0}", _wahlProjekt.iProps("Project"))
            dialg.TB_Firma.Text = _wahlProjekt.iProps("Company")
            If dialg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only OK writes the edited name back; Cancel keeps the old Company.
                _wahlProjekt.iProps("Company") = dialg.TB_Firma.Text
                Firma_Button.Text = "Firma: " & _wahlProjekt.iProps("Company")
            End If
        End Using
    End Sub


End Class
