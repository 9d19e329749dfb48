''' <summary>
''' Modal dialog that reads title, project and company and, on OK, stores a new Projekt in
''' Projekt_Neu for the caller to read once the dialog returns OK. Cancel leaves Projekt_Neu unset.
''' </summary>
Public Class Dialg_Neu
    Friend Projekt_Neu As Projekt

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Company may stay empty. Only an empty title or project keeps the dialog open and shows
        ' the message.
        If TB_Titel.Text = "" OrElse TB_Projekt.Text = "" Then
            Lbl_Msg.Text = "Es müssen mindestens Projekt und Titel angegeben werden"
        Else
            Projekt_Neu = New Projekt(Me.TB_Titel.Text, Me.TB_Projekt.Text, Me.TB_Firma.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Dialg_Neu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TB_Titel.Select()
    End Sub
End Class
