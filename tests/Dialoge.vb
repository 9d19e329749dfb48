''' <summary>
''' Answers the modal dialogs that open while it runs, as a user would: each step acts on the
''' topmost visible form, in order; a form with no step left is closed. Titel lists the
''' title of every form it acted on.
''' </summary>
Friend Class Dialoge
    Implements IDisposable

    Friend ReadOnly Titel As New List(Of String)
    Private ReadOnly Schritte As Queue(Of Action(Of Form))
    Private ReadOnly Laufend As New HashSet(Of Form)
    Private WithEvents Uhr As New Timer With {.Interval = 50}

    Sub New(ParamArray Schritte As Action(Of Form)())
        Me.Schritte = New Queue(Of Action(Of Form))(Schritte)
        Uhr.Start()
    End Sub

    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        Dim F = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(X) X.Visible)
        ' A form that is closing, or whose step is still running (a nested dialog), waits.
        If F Is Nothing OrElse F.DialogResult <> DialogResult.None OrElse Laufend.Contains(F) Then Return
        Titel.Add(F.Text)
        Dim Schritt As Action(Of Form) = If(Schritte.Count > 0, Schritte.Dequeue(), Sub(X) X.Close())
        Laufend.Add(F)
        F.BeginInvoke(Sub()
                          Try
                              Schritt(F)
                          Catch
                              F.Close()
                          Finally
                              Laufend.Remove(F)
                          End Try
                      End Sub)
    End Sub

    ''' <summary>Fills Dialg_Neu and presses OK.</summary>
    Friend Shared Function Neu(Titel As String, Projekt As String, Firma As String) As Action(Of Form)
        Return Sub(F)
                   Dim D = DirectCast(F, IV_Class.Dialg_Neu)
                   D.TB_Titel.Text = Titel
                   D.TB_Projekt.Text = Projekt
                   D.TB_Firma.Text = Firma
                   D.OK_Button.PerformClick()
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
    End Sub
End Class
