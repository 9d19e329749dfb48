Imports IV_Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The collection name, together with the assembly-wide switch that turns off parallel runs, makes
''' these tests run one after another, since they share ClassMain's shared members, the settings and
''' the running Application.
''' </summary>
<Collection("IV_Class")>
Public Class ClassMainTests
    ''' <summary>
    ''' Holds the titles of the forms the dialog driver acted on during the last Starten call, in
    ''' the order they were answered.
    ''' </summary>
    Private Titel As List(Of String)

    ''' <summary>Stores these projects as Pro1, Pro2 and so on; the other slots are emptied.</summary>
    Private Shared Sub Speichern(ParamArray Projekte As String()())
        ' There are eight slots. For example, two projects fill Pro1 and Pro2, and Pro3 to Pro8
        ' are set to Nothing, so slots left over from an earlier test cannot leak in.
        For i = 1 To 8
            IV_Class.My.MySettings.Default("Pro" & i) = If(i <= Projekte.Length, New ArrayList(Projekte(i - 1)), Nothing)
        Next
    End Sub

    ''' <summary>Starts the stand-in Inventor with Doc open and calls Start, answering its dialogs.</summary>
    Private Function Starten(Doc As Inventor.Document, ParamArray Schritte As Action(Of Form)()) As String()
        ' Constructing the Application makes it the instance GetActiveObject returns, so Start
        ' sees Doc as the active document.
        Dim App As New Inventor.Application With {.ActiveDocument = Doc}
        ' The driver's timer answers the modal dialogs Start opens; disposing it stops the timer
        ' before the next test.
        Using Antwort As New Dialoge(Schritte)
            ClassMain.Start()
            Titel = Antwort.Titel
        End Using
        ' Values come back as Title, Project, Company, the same order Speichern and Dialoge.Neu
        ' take them.
        Return {"Title", "Project", "Company"}.Select(Function(N) ClassMain.GetProperty(Doc.PropertySets, N).Value.ToString).ToArray
    End Function

    Private Shared Function Pro1() As Projekt
        ' Reloads what is stored in slot Pro1, so a test can check what Start saved there.
        Return ClassMain.Projekt_laden(IV_Class.My.MySettings.Default.Pro1)
    End Function

    <Fact>
    Public Sub Start_schreibt_das_gewaehlte_Projekt_und_speichert_es_zuerst()
        Speichern({"Getriebe", "A1", "Muster GmbH"}, {"Welle", "B2", "Beispiel AG"})
        Dim Werte = Starten(New Inventor.PartDocument,
                            Sub(F)
                                Dim D = DirectCast(F, Dialg_ProjAusw)
                                ' Index 1 is the second stored project, Welle.
                                D.CB_Auswahl.SelectedIndex = 1
                                D.OK_Button.PerformClick()
                            End Sub)
        Assert.Equal({"Projekt Auswahl"}, Titel)
        Assert.Equal({"Welle", "B2", "Beispiel AG"}, Werte)
        Assert.Equal("Projekt: B2; Titel: Welle", ClassMain.WahlProjekt.Bezeichnung)
        ' The chosen project is stored as Pro1, although it was in Pro2 before.
        Assert.Equal("Projekt: B2; Titel: Welle", Pro1.Bezeichnung)
    End Sub

    <Fact>
    Public Sub Start_laesst_ein_ausgefuelltes_Dokument_ohne_Dialog()
        Speichern({"Welle", "B2", "Beispiel AG"})
        Dim Doc As New Inventor.PartDocument
        ClassMain.GetProperty(Doc.PropertySets, "Title").Value = "Getriebe"
        ClassMain.GetProperty(Doc.PropertySets, "Project").Value = "A1"
        ' Title and Project are already filled, so Start opens no dialog and changes nothing;
        ' Company stays empty.
        Assert.Equal({"Getriebe", "A1", ""}, Starten(Doc))
        Assert.Empty(Titel)
    End Sub

    <Fact>
    Public Sub Start_ohne_Projekte_legt_erst_ein_neues_an()
        ' With no stored projects, the new-project dialog opens first. Pressing OK in the
        ' selection dialog without choosing then takes the new project.
        Speichern()
        Dim Werte = Starten(New Inventor.PartDocument,
                            Dialoge.Neu("Getriebe", "A1", "Muster GmbH"),
                            Sub(F) DirectCast(F, Dialg_ProjAusw).OK_Button.PerformClick())
        Assert.Equal({"Neues Projekt anlegen", "Projekt Auswahl"}, Titel)
        Assert.Equal({"Getriebe", "A1", "Muster GmbH"}, Werte)
    End Sub

    <Fact>
    Public Sub Abbrechen_schreibt_nichts()
        Speichern({"Welle", "B2", "Beispiel AG"})
        Dim Werte = Starten(New Inventor.PartDocument, Sub(F) DirectCast(F, Dialg_ProjAusw).Cancel_Button.PerformClick())
        Assert.Equal({"Projekt Auswahl"}, Titel)
        ' After Cancel, no property is written and no project is chosen.
        Assert.Equal({"", "", ""}, Werte)
        Assert.Null(ClassMain.WahlProjekt)
    End Sub

    <Fact>
    Public Sub Firma_aendern_schreibt_und_speichert_die_neue_Firma()
        Speichern({"Welle", "B2", "Beispiel AG"})
        Dim Werte = Starten(New Inventor.PartDocument,
                            Sub(F) DirectCast(F, Dialg_ProjAusw).Firma_Button.PerformClick(),
                            Sub(F)
                                Dim D = DirectCast(F, Dialg_Firma_Edit)
                                D.TB_Firma.Text = "Neue Firma"
                                D.OK_Button.PerformClick()
                            End Sub,
                            Sub(F) DirectCast(F, Dialg_ProjAusw).OK_Button.PerformClick())
        ' The company dialog's title carries the project number, and afterwards the selection
        ' dialog is answered again.
        Assert.Equal({"Projekt Auswahl", "Firma für Projekt B2", "Projekt Auswahl"}, Titel)
        Assert.Equal({"Welle", "B2", "Neue Firma"}, Werte)
        Assert.Equal("Neue Firma", Pro1.iProps("Company"))
    End Sub

    <Fact>
    Public Sub ProjektNeu_behaelt_hoechstens_acht_Projekte_das_neueste_zuerst()
        ' Worked case: with P1 to P8 stored, adding P9 puts it first and drops P8, the last one,
        ' keeping the count at eight.
        ClassMain.ProjList = Enumerable.Range(1, 8).Select(Function(i) New Projekt("T" & i, "P" & i, "")).ToList
        Using New Dialoge(Dialoge.Neu("T9", "P9", ""))
            ClassMain.ProjektNeu()
        End Using
        Assert.Equal({"P9", "P1", "P2", "P3", "P4", "P5", "P6", "P7"}, ClassMain.ProjList.Select(Function(P) P.iProps("Project")))
    End Sub

    <Fact>
    Public Sub Dialg_ProjAusw_mit_leerer_Liste()
        ' The project made on opening is selected at once.
        ClassMain.ProjList = New List(Of Projekt)
        ' An empty list makes the selection dialog open the new-project dialog as soon as it is
        ' shown.
        Using D As New Dialg_ProjAusw, Antwort As New Dialoge(Dialoge.Neu("Getriebe", "A1", "Muster GmbH"), Sub(F) DirectCast(F, Dialg_ProjAusw).OK_Button.PerformClick())
            Assert.Equal(DialogResult.OK, D.ShowDialog)
            Assert.Equal(0, D.index)
        End Using
        ' Making it cancelled: Firma and a cancelled Neu do nothing until Neu makes one.
        ClassMain.ProjList = New List(Of Projekt)
        ' The first step cancels that opening dialog. The second step runs while the selection
        ' form is marked busy, so the driver answers the nested dialogs it opens. Firma opens
        ' nothing, the first Neu is closed by the third step, and the second Neu is filled by
        ' Dialoge.Neu.
        Using D As New Dialg_ProjAusw, Antwort As New Dialoge(Sub(F) F.Close(),
                                                             Sub(F)
                                                                 Dim A = DirectCast(F, Dialg_ProjAusw)
                                                                 A.Firma_Button.PerformClick()
                                                                 A.Neu_Button.PerformClick()
                                                                 A.Neu_Button.PerformClick()
                                                                 A.OK_Button.PerformClick()
                                                             End Sub,
                                                             Sub(F) F.Close(), Dialoge.Neu("Welle", "B2", ""))
            Assert.Equal(DialogResult.OK, D.ShowDialog)
            Assert.Equal({"Neues Projekt anlegen", "Projekt Auswahl", "Neues Projekt anlegen", "Neues Projekt anlegen"}, Antwort.Titel)
            Assert.Equal(0, D.index)
        End Using
    End Sub

    <Fact>
    Public Sub GetProperty_sucht_in_allen_Sets()
        Dim Doc As New Inventor.PartDocument
        For Each Name In {"Title", "Company", "Project"}
            Assert.Equal(Name, ClassMain.GetProperty(Doc.PropertySets, Name).Name)
        Next
        ' A name found in none of the sets gives Nothing.
        Assert.Null(ClassMain.GetProperty(Doc.PropertySets, "Author"))
    End Sub

    <Fact>
    Public Sub Projekt_laden_braucht_drei_Werte()
        ' A stored entry with only two values loads as Nothing.
        Assert.Null(ClassMain.Projekt_laden(New ArrayList From {"Getriebe", "A1"}))
    End Sub

    <Fact>
    Public Sub Dialg_Neu_verlangt_Projekt_und_Titel()
        Using D As New Dialg_Neu
            ' The dialog is shown modeless, so the test presses its buttons directly, without the
            ' dialog driver.
            D.Show()
            D.TB_Projekt.Text = "A1"
            D.OK_Button.PerformClick()
            ' With only Project filled, OK shows the message, sets no result and leaves the dialog
            ' open.
            Assert.Equal("Es müssen mindestens Projekt und Titel angegeben werden", D.Lbl_Msg.Text)
            Assert.Null(D.Projekt_Neu)

            D.TB_Titel.Text = "Getriebe"
            D.TB_Firma.Text = "Muster GmbH"
            D.OK_Button.PerformClick()
            Assert.Equal(DialogResult.OK, D.DialogResult)
            ' Company is optional. It is stored alongside Title and Project once both of those are
            ' given.
            Assert.Equal({"Getriebe", "A1", "Muster GmbH"}, {"Title", "Project", "Company"}.Select(Function(N) D.Projekt_Neu.iProps(N)))
        End Using
    End Sub
End Class
