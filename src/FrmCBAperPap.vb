Option Strict Off
Option Explicit On
Friend Class FrmCBAperPap
	Inherits System.Windows.Forms.Form
	'--> Déclaration de la chaine liée à l'Id du Modèle de la CB
	Public strModele As String


    Public Sub Prechargement()
        Dim rstmodele As DataSet
        'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
        RemoveHandler PictPapier.Paint, AddressOf PictPapier_Paint
        AddHandler PictPapier.Paint, AddressOf PictPapier_Paint

        ' The query must return at least one row, or Rows(0) below throws.
        Call OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(strModele), rstmodele)

        'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
        'Positionnement de la feuille par rapport au cadre d'impression
        With PictPapier
            .Top = 2
            .Left = 2
        End With

        '-> On affecte la mise en page à l'Impression
        If rstmodele.Tables(0).Rows(0).Item(4) = 0 Then
            ' Paint reads this Landscape flag to choose its scale factors, so it must be set
            ' before the picture box is painted.
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = False
            Me.Height = 525
            Me.Width = 362

            '-> On affecte les dimensions de l'image
            'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
            PictPapier.Height = 496
            'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
            PictPapier.Width = 351
        Else
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True
            Me.Height = 380
            Me.Width = 506

            '-> On affecte les dimensions de l'image
            'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
            PictPapier.Height = 351
            'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
            PictPapier.Width = 496
        End If

        ' The form title shows the model id only when PreparePapier returns True.
        If PreparePapier(rstmodele) Then
            Me.Text = strModele
        End If
        rstmodele.Dispose()
    End Sub

    Private Sub PictPapier_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictPapier.Paint

        Dim cpt As Short
        Dim coeffhauteur As Single
        Dim coeflargeur As Single
        Dim X As Single
        Dim Y As Single
        Dim Largeur As Single
        Dim Hauteur As Single
        Dim nbLignes As Short

        With e.Graphics

            'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
            'Calcul des coeffs d'ajustement
            If Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True Then
                ' In landscape the preview width is matched against PaperSize.Height and the
                ' preview height against PaperSize.Width.
                coeflargeur = PictPapier.Width / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
                'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
                coeffhauteur = PictPapier.Height / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
            Else
                'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
                coeflargeur = PictPapier.Width / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
                'UPGRADE_WARNING: L'élément PictPapier a une nouvelle gestion de la mise à l'échelle. Cliquez ici pour en savoir plus. En cliquant ici vous accéderez à l'Assistant de mise à niveau et pourrez appliquer la propriété AutoScaleMode à True.
                coeffhauteur = PictPapier.Height / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
            End If

            '-> Affichage des étiquettes
            Largeur = LargeurEtiquette * coeflargeur
            ' Label sizes and margins are scaled by the same factors as the paper, so they
            ' share its units. For example, a paper width of 850 and a preview width of 351
            ' give about 0.413, so a label 200 wide is drawn about 83 pixels wide.
            Hauteur = HauteurEtiquette * coeffhauteur
            Y = MargeHauteChoisie * coeffhauteur
            ' The loop counts a copy of NbLignEtiq down, so every Paint draws all the rows.
            nbLignes = NbLignEtiq
            While nbLignes
                'UPGRADE_WARNING: Impossible de rechercher la propriété par défaut de l'objet NbLignEtiq. Cliquez ici pour en savoir plus.
                X = MargeGaucheChoisie * coeflargeur
                For cpt = 1 To NbColEtiq
                    .DrawRectangle(Pens.Green, X, Y, Largeur, Hauteur)
                    ' The step adds the column gap to the label width. For example, (200 + 10)
                    ' * 0.4 moves X 84 pixels.
                    X = X + (LargeurEtiquette + EspaceInterColonnes) * coeflargeur
                Next cpt
                Y = Y + (HauteurEtiquette + EspaceInterLignes) * coeffhauteur
                'UPGRADE_WARNING: Impossible de rechercher la propriété par défaut de l'objet NbLignEtiq. Cliquez ici pour en savoir plus.
                nbLignes = nbLignes - 1
            End While

            '-> Affichage des lignes rouge dans l'axe des abscisses et ordonnées
            .DrawLine(Pens.Red, (MargeGaucheChoisie * coeflargeur), 0, (MargeGaucheChoisie * coeflargeur), HauteurPapier)
            .DrawLine(Pens.Red, 0, (MargeHauteChoisie * coeffhauteur), LargeurPapier, (MargeHauteChoisie * coeffhauteur))
        End With
    End Sub
End Class
