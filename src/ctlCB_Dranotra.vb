' Contrôle étiquette code barres : aperçu à l'écran (Dessiner) et données d'impression (ComposerImpression)
Public Class ctlCB_Dranotra
    Inherits System.Windows.Forms.UserControl

    ' Étiquette composée pour l'impression : rectangles en 1/100 de pouce depuis le coin haut gauche de l'étiquette
    Public Structure Etiquette
        Public TexteHaut As String
        Public RectangleTH As Rectangle
        Public DessinCB As Image
        Public RectangleImage As Rectangle
        Public TexteBas As String
        Public RectangleTB As Rectangle
    End Structure

    ' Code 128 : largeurs barre / espace (en modules) des valeurs 0 à 105, puis le stop (106)
    Private Shared ReadOnly Motifs128() As String = Split( _
        "212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 112232 122132 " & _
        "122231 113222 123122 123221 223211 221132 221231 213212 223112 312131 311222 321122 321221 312212 " & _
        "322112 322211 212123 212321 232121 111323 131123 131321 112313 132113 132311 211313 231113 231311 " & _
        "112133 112331 132131 113123 113321 133121 313121 211331 231131 213113 213311 213131 311123 311321 " & _
        "331121 312113 312311 332111 314111 221411 431111 111224 111422 121124 121421 141122 141221 112214 " & _
        "112412 122114 122411 142112 142211 241211 221114 413111 241112 134111 111242 121142 121241 114212 " & _
        "124112 124211 411212 421112 421211 212141 214121 412121 111143 111341 131141 114113 114311 411113 " & _
        "411311 113141 114131 311141 411131 211412 211214 211232 2331112", " ")

    Private Const MmEnCentPouce As Single = 3.937008F ' 1 mm en 1/100 de pouce
    Private Const Marge As Single = 4 ' bord blanc de l'étiquette (1 mm environ)
    Private Const HauteurLigneMini As Single = 10 ' hauteur gardée par ligne de texte quand les barres sont trop hautes

    Public Property Codification As Short ' 0 = Code 128, 1 = MSI
    Public Property ChaineACodifier As String
    Public Property LargeurEtiquette As Single ' en mm
    Public Property HauteurEtiquette As Single ' en mm
    Public Property HauteurBarre As Single ' en mm
    Public Property Identifiant As String
    Public Property Designation As String
    Public Property Adresse As String
    Public Property IdentLieu As String
    ' Positions : 0 = caché, n = n-ième ligne en partant du haut
    Public Property VoirBarres As Short
    Public Property VoirTxtCodifie As Short
    Public Property VoirIdentifiant As Short
    Public Property VoirDesignation As Short
    Public Property VoirIdLieu As Short
    Public Property VoirAdresse As Short

    Private mEtiquette As Etiquette

    Public ReadOnly Property EtiquetteImpr() As Etiquette
        Get
            EtiquetteImpr = mEtiquette
        End Get
    End Property

    ' Compose l'étiquette puis la dessine sur le contrôle, mis à la taille de l'étiquette
    Public Sub Dessiner()
        ComposerImpression()
        Using g As Graphics = CreateGraphics()
            Size = New Size(CInt(LargeurEtiquette * g.DpiX / 25.4), CInt(HauteurEtiquette * g.DpiY / 25.4))
        End Using
        Invalidate()
    End Sub

    ' Remplit EtiquetteImpr (sans affichage : sert aussi au contrôle caché de l'impression)
    Public Sub ComposerImpression()
        Dim l As Single = LargeurEtiquette * MmEnCentPouce
        Dim h As Single = HauteurEtiquette * MmEnCentPouce
        Dim textes() As String = {ChaineACodifier, Identifiant, Designation, IdentLieu, Adresse}
        Dim positions() As Short = {VoirTxtCodifie, VoirIdentifiant, VoirDesignation, VoirIdLieu, VoirAdresse}
        Dim haut As New List(Of String)
        Dim bas As New List(Of String)
        Dim p As Integer, i As Integer

        ' Lignes de texte dans l'ordre des positions, au-dessus ou au-dessous des barres
        For p = 1 To positions.Max()
            For i = 0 To 4
                If positions(i) = p Then
                    If VoirBarres <= 0 Or p < VoirBarres Then haut.Add(textes(i) & "") Else bas.Add(textes(i) & "")
                End If
            Next
        Next

        Dim motif As String = ""
        Dim hb As Single = 0
        If VoirBarres > 0 Then motif = Modules()
        If motif <> "" Then hb = Math.Max(0, Math.Min(HauteurBarre * MmEnCentPouce, h - 2 * Marge - HauteurLigneMini * (haut.Count + bas.Count)))
        Dim ligne As Single = Math.Max(0, h - 2 * Marge - hb) / Math.Max(1, haut.Count + bas.Count)
        Dim y As Single = Marge

        If Not mEtiquette.DessinCB Is Nothing Then mEtiquette.DessinCB.Dispose()
        mEtiquette.TexteHaut = String.Join(vbCrLf, haut)
        mEtiquette.RectangleTH = Rectangle.Round(New RectangleF(Marge, y, Math.Max(1, l - 2 * Marge), Math.Max(1, ligne * haut.Count)))
        y += ligne * haut.Count
        mEtiquette.RectangleImage = Rectangle.Round(New RectangleF(Marge, y, l - 2 * Marge, hb))
        y += hb
        mEtiquette.TexteBas = String.Join(vbCrLf, bas)
        mEtiquette.RectangleTB = Rectangle.Round(New RectangleF(Marge, y, Math.Max(1, l - 2 * Marge), Math.Max(1, ligne * bas.Count)))

        If motif = "" Or mEtiquette.RectangleImage.Width < 1 Or mEtiquette.RectangleImage.Height < 1 Then
            ' Pas de barres : image transparente de 1 point et rectangle vide
            mEtiquette.DessinCB = New Bitmap(1, 1)
            mEtiquette.RectangleImage = Rectangle.Empty
        Else
            mEtiquette.DessinCB = ImageBarres(motif, mEtiquette.RectangleImage)
        End If
    End Sub

    ' Aperçu : l'étiquette composée, tracée en 1/100 de pouce comme à l'impression
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If mEtiquette.DessinCB Is Nothing Then Exit Sub
        Dim g As Graphics = e.Graphics
        g.Clear(Color.White)
        g.ScaleTransform(g.DpiX / 100, g.DpiY / 100)
        g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
        TracerTexte(g, mEtiquette.TexteHaut, mEtiquette.RectangleTH)
        If Not mEtiquette.RectangleImage.IsEmpty Then g.DrawImage(mEtiquette.DessinCB, mEtiquette.RectangleImage)
        TracerTexte(g, mEtiquette.TexteBas, mEtiquette.RectangleTB)
    End Sub

    ' Texte centré, police Arial réduite ou agrandie pour tenir dans le rectangle
    Private Shared Sub TracerTexte(ByVal g As Graphics, ByVal texte As String, ByVal r As Rectangle)
        If texte = "" Then Exit Sub
        Dim centrage As New StringFormat
        centrage.Alignment = StringAlignment.Center
        centrage.LineAlignment = StringAlignment.Center
        Using f As New Font("Arial", 10)
            Dim t As SizeF = g.MeasureString(texte, f)
            Using f2 As New Font("Arial", 10 * Math.Min(r.Width / t.Width, r.Height / t.Height))
                g.DrawString(texte, f2, Brushes.Black, r, centrage)
            End Using
        End Using
    End Sub

    ' Modules de ChaineACodifier (1 = barre, 0 = espace), zones blanches comprises ; "" si rien à coder
    Private Function Modules() As String
        Dim s As String = ChaineACodifier & ""
        Dim m As New System.Text.StringBuilder(New String("0"c, 10))
        Dim c As Char
        Dim i As Integer, n As Integer, k As Integer

        If Codification = 1 Then
            ' MSI : les chiffres seuls, plus la clé modulo 10
            Dim chiffres As String = ""
            For Each c In s
                If c >= "0"c And c <= "9"c Then chiffres &= c
            Next
            If chiffres = "" Then Return ""
            chiffres &= CleMSI(chiffres)
            m.Append("110") ' début
            For Each c In chiffres
                For k = 3 To 0 Step -1
                    ' bit 1 = barre large et espace étroit, bit 0 = barre étroite et espace large
                    m.Append(If(((AscW(c) - 48) >> k And 1) = 1, "110", "100"))
                Next
            Next
            m.Append("1001") ' fin
        Else
            ' Code 128 : sous-ensemble C pour les suites d'au moins 4 chiffres (par paires), B pour le reste
            Dim valeurs As New List(Of Integer)
            Dim jeu As String = ""
            i = 0
            While i < s.Length
                n = 0
                While i + n < s.Length AndAlso s(i + n) >= "0"c AndAlso s(i + n) <= "9"c
                    n += 1
                End While
                If n >= 4 Then
                    If n Mod 2 = 1 Then ' chiffre impair codé en B
                        ChangerJeu(jeu, "B", valeurs)
                        valeurs.Add(AscW(s(i)) - 32)
                        i += 1
                        n -= 1
                    End If
                    ChangerJeu(jeu, "C", valeurs)
                    For k = 0 To n - 1 Step 2
                        valeurs.Add(CInt(s.Substring(i + k, 2)))
                    Next
                    i += n
                Else
                    ' Les caractères hors de B (contrôle, accents) sont ignorés
                    If AscW(s(i)) >= 32 And AscW(s(i)) <= 126 Then
                        ChangerJeu(jeu, "B", valeurs)
                        valeurs.Add(AscW(s(i)) - 32)
                    End If
                    i += 1
                End If
            End While
            If valeurs.Count = 0 Then Return ""
            ' Clé : début + somme des valeurs pondérées par leur rang, modulo 103 ; puis stop
            n = valeurs(0)
            For k = 1 To valeurs.Count - 1
                n += valeurs(k) * k
            Next
            valeurs.Add(n Mod 103)
            valeurs.Add(106)
            For Each n In valeurs
                For k = 0 To Motifs128(n).Length - 1
                    m.Append(If(k Mod 2 = 0, "1"c, "0"c), AscW(Motifs128(n)(k)) - 48)
                Next
            Next
        End If
        m.Append("0"c, 10)
        Return m.ToString()
    End Function

    ' Code 128 : caractère de début (aucun jeu en cours) ou de changement vers le jeu voulu
    Private Shared Sub ChangerJeu(ByRef jeu As String, ByVal voulu As String, ByVal valeurs As List(Of Integer))
        If jeu = voulu Then Exit Sub
        If jeu = "" Then
            valeurs.Add(If(voulu = "B", 104, 105))
        Else
            valeurs.Add(If(voulu = "B", 100, 99))
        End If
        jeu = voulu
    End Sub

    ' Clé MSI modulo 10 : chiffres de rang impair depuis la droite doublés, somme des chiffres
    Private Shared Function CleMSI(ByVal chiffres As String) As String
        Dim somme As Integer = 0, d As Integer, i As Integer
        For i = 0 To chiffres.Length - 1
            d = AscW(chiffres(chiffres.Length - 1 - i)) - 48
            If i Mod 2 = 0 Then d *= 2
            somme += d \ 10 + d Mod 10
        Next
        Return CStr((10 - somme Mod 10) Mod 10)
    End Function

    ' Image des barres : un nombre entier de points par module, au moins 300 points par pouce sur le rectangle
    Private Shared Function ImageBarres(ByVal motif As String, ByVal r As Rectangle) As Bitmap
        Dim k As Integer = Math.Max(1, CInt(Math.Ceiling(r.Width * 3 / motif.Length)))
        Dim bmp As New Bitmap(motif.Length * k, r.Height * 3)
        Dim i As Integer
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            For i = 0 To motif.Length - 1
                If motif(i) = "1"c Then g.FillRectangle(Brushes.Black, i * k, 0, k, bmp.Height)
            Next
        End Using
        Return bmp
    End Function

End Class
