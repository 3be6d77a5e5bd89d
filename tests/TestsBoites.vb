' Boîtes de message, de question et de saisie de dates, appelées par les fonctions du programme
Public Class TestsBoites
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' Each test instance connects once when it is built, so every test starts with a logged-in
    ''' main form.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale = Connecter()

    <Fact>
    Public Sub Dialogue_rend_oui_non_et_echap()
        ' Each answer is registered before the call that shows the dialogue. The same message pair
        ' (2, 11) is asked three times: Oui gives True and Non gives False.
        Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
        Assert.True(Obj_Res_Dranotra.Dialogue(2, 11))
        Repondre(Of FrmDialogueRes)(Sub(d) d.cmdNon.PerformClick())
        Assert.False(Obj_Res_Dranotra.Dialogue(2, 11))
        ValidDialogue = True
        ' Closing the box without either button must also give False, as Non does. ValidDialogue
        ' is set to True just before this case.
        Repondre(Of FrmDialogueRes)(Sub(d) d.Close())
        Assert.False(Obj_Res_Dranotra.Dialogue(2, 11))
    End Sub

    <Fact>
    Public Sub Date_seule_validee_ou_abandonnee()
        ' The text is not a date. The test only checks the value written on validation and the
        ' value kept on cancel.
        Dim champ As New TextBox With {.Text = "pas une date"}
        Dim finVisible As Boolean = True
        Repondre(Of FrmSaisieDate)(Sub(f)
                                       ' This is read while the form is shown: a single-date field
                                       ' hides the end picker, and the captured value is asserted
                                       ' after the call returns.
                                       finVisible = f.DateTimePicker2.Visible
                                       f.DateTimePicker1.Value = New Date(2026, 3, 9)
                                       f.cmdVA.PerformClick()
                                   End Sub)
        DoubleClicChampDate(champ)
        Assert.False(finVisible)
        ' Validation writes the picker's date as day/month/year, so 9 March 2026 gives
        ' "09/03/2026".
        Assert.Equal("09/03/2026", champ.Text)
        Repondre(Of FrmSaisieDate)(Sub(f)
                                       f.DateTimePicker1.Value = New Date(2026, 4, 1)
                                       ' Cancelling after moving the picker to 1 April must leave
                                       ' the text written earlier untouched.
                                       f.CmdAN.PerformClick()
                                   End Sub)
        DoubleClicChampDate(champ)
        Assert.Equal("09/03/2026", champ.Text)
    End Sub

    <Fact>
    Public Sub Date_et_heure_validees()
        Dim champ As New TextBox With {.Text = "01/02/2026 08:00"}
        Dim heureVisible As Boolean
        Repondre(Of FrmSaisieDate)(Sub(f)
                                       ' The date-and-hour field shows the time picker. The day
                                       ' comes from the first picker and hours and minutes from
                                       ' the third, giving "06/05/2026 14:30".
                                       heureVisible = f.DateTimePicker3.Visible
                                       f.DateTimePicker1.Value = New Date(2026, 5, 6)
                                       f.DateTimePicker3.Value = New Date(2026, 5, 6, 14, 30, 0)
                                       f.cmdVA.PerformClick()
                                   End Sub)
        DoubleClicChampDH(champ)
        Assert.True(heureVisible)
        Assert.Equal("06/05/2026 14:30", champ.Text)
    End Sub

    <Fact>
    Public Sub Plage_de_dates_validee_ou_abandonnee()
        Dim debut As New TextBox With {.Text = "01/01/2026"}
        Dim fin As New TextBox With {.Text = "31/01/2026"}
        Dim finProposee As Date
        Repondre(Of FrmSaisieDate)(Sub(f)
                                       ' This is captured before the pickers are changed: the end
                                       ' picker starts from the end field, 31/01/2026.
                                       finProposee = f.DateTimePicker2.Value.Date
                                       f.DateTimePicker1.Value = New Date(2026, 2, 1)
                                       f.DateTimePicker2.Value = New Date(2026, 2, 28)
                                       f.cmdVA.PerformClick()
                                   End Sub)
        DoubleClicPlageDate(debut, fin)
        Assert.Equal(New Date(2026, 1, 31), finProposee)
        Assert.Equal("01/02/2026", debut.Text)
        Assert.Equal("28/02/2026", fin.Text)
        ' Closing without validating keeps the fields; only the end field is checked.
        Repondre(Of FrmSaisieDate)(Sub(f) f.Close())
        DoubleClicPlageDate(debut, fin)
        Assert.Equal("28/02/2026", fin.Text)
    End Sub

End Class
