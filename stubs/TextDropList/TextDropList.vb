' Stand-in for the TextDropList control (TextDropList.TextDropList): text box with a drop-down list of several columns.
Imports System.ComponentModel

Namespace TextDropList

    Public Class TextDropList
        Inherits UserControl

        Public Event ItemSelection As EventHandler

        Private Const LargeurFleche As Integer = 16
        Private WithEvents TxtSaisie As New TextBox
        Private WithEvents LstV As New ListView
        Private WithEvents Deroulant As New ToolStripDropDown
        Private Hote As ToolStripControlHost
        Private mIndex As Integer = -1
        Private mIndexVoulu As Integer = -1
        Private LigneSurvolee As ListViewItem
        Private FermeA As Integer

        Public Property NbCols As Integer
        Public Property ColToSelect As Integer
        Public Property MaxDropDownLstVItems As Integer = 5
        Public Property LargeurListeView As Integer = -1
        Public Property AutoSizeCols As Boolean
        Public Property vBoolHoverRect As Boolean = True
        Public Property ArrowBackColor As Color = Color.AliceBlue
        Public Property ArrowColor As Color = Color.Blue
        Public Property BorderColor As Color = Color.Blue
        Public Property HeadingBackColor As Color = Color.AliceBlue
        Public Property HeadingForeColor As Color = Color.Black
        Public Property RowHoverColor As Color = Color.Chocolate

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            TxtSaisie.BorderStyle = BorderStyle.None
            Controls.Add(TxtSaisie)
            LstV.View = View.Details
            LstV.FullRowSelect = True
            LstV.MultiSelect = False
            LstV.HideSelection = False
            LstV.HeaderStyle = ColumnHeaderStyle.Nonclickable
            LstV.OwnerDraw = True
            Hote = New ToolStripControlHost(LstV)
            Hote.AutoSize = False
            Hote.ControlAlign = ContentAlignment.TopLeft
            Hote.Margin = Padding.Empty
            Hote.Padding = Padding.Empty
            Deroulant.Padding = Padding.Empty
            Deroulant.Items.Add(Hote)
        End Sub

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return TxtSaisie.Text
            End Get
            Set(ByVal value As String)
                If TxtSaisie.Text = value Then
                    mIndex = ChercherLigne(value)
                Else
                    TxtSaisie.Text = value
                End If
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return mIndex
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= LstV.Items.Count Then
                    mIndex = -1
                ElseIf TxtSaisie.Text = Cellule(value) Then
                    mIndex = value
                Else
                    mIndexVoulu = value
                    TxtSaisie.Text = Cellule(value)
                End If
            End Set
        End Property

        Public Sub Clear()
            LstV.Items.Clear()
            LstV.Columns.Clear()
            LigneSurvolee = Nothing
            mIndex = -1
        End Sub

        Public Sub AddCol(ByVal titre As String, ByVal largeur As Integer)
            LstV.Columns.Add(titre, largeur)
        End Sub

        ' Les colonnes d'une ligne sont séparées par vbTab ; celles qui manquent restent vides.
        Public Sub AddItem(ByVal ligne As String)
            Dim champs() As String = ligne.Split(CChar(vbTab))
            Dim item As New ListViewItem(champs(0))
            For i As Integer = 1 To Math.Min(champs.Length, Math.Max(LstV.Columns.Count, 1)) - 1
                item.SubItems.Add(champs(i))
            Next
            LstV.Items.Add(item)
        End Sub

        Private Function Cellule(ByVal ligne As Integer) As String
            If ColToSelect < LstV.Items(ligne).SubItems.Count Then Return LstV.Items(ligne).SubItems(ColToSelect).Text
            Return ""
        End Function

        Private Function ChercherLigne(ByVal texte As String) As Integer
            For i As Integer = 0 To LstV.Items.Count - 1
                If Cellule(i) = texte Then Return i
            Next
            Return -1
        End Function

        ' SelectedIndex suit le texte avant que TextChanged ne parte.
        Private Sub TxtSaisie_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtSaisie.TextChanged
            If mIndexVoulu >= 0 Then mIndex = mIndexVoulu Else mIndex = ChercherLigne(TxtSaisie.Text)
            mIndexVoulu = -1
            OnTextChanged(e)
        End Sub

        Private Sub TxtSaisie_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtSaisie.KeyDown
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                Derouler()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            ' Un clic sur la flèche qui vient de fermer la liste ne la rouvre pas.
            If e.Button = MouseButtons.Left AndAlso Environment.TickCount - FermeA > 200 Then Derouler()
        End Sub

        Private Sub Derouler()
            Dim nbLignes, hauteurLigne, hauteurEntete, largeur As Integer
            If Not Enabled OrElse Deroulant.Visible Then Exit Sub
            LstV.Font = Font
            LstV.BackColor = BackColor
            largeur = 4
            For Each col As ColumnHeader In LstV.Columns
                largeur += col.Width
            Next
            nbLignes = Math.Max(1, Math.Min(LstV.Items.Count, MaxDropDownLstVItems))
            If LstV.Items.Count > nbLignes Then largeur += SystemInformation.VerticalScrollBarWidth
            If LargeurListeView > 0 Then largeur = LargeurListeView Else largeur = Math.Max(largeur, Width)
            LstV.Size = New Size(largeur, 200)
            If LstV.Items.Count > 0 Then
                Dim r As Rectangle = LstV.GetItemRect(0)
                hauteurLigne = r.Height
                hauteurEntete = r.Top
            Else
                hauteurLigne = Font.Height + 4
                hauteurEntete = Font.Height + 6
            End If
            LstV.Size = New Size(largeur, hauteurEntete + nbLignes * hauteurLigne + 4)
            Hote.Size = LstV.Size
            For Each item As ListViewItem In LstV.Items
                item.BackColor = LstV.BackColor
                item.Selected = (item.Index = mIndex)
            Next
            LigneSurvolee = Nothing
            If mIndex >= 0 Then
                LstV.Items(mIndex).Focused = True
                LstV.EnsureVisible(mIndex)
            End If
            Deroulant.Show(Me, New Point(0, Height))
            LstV.Focus()
        End Sub

        Private Sub Deroulant_Closed(ByVal sender As Object, ByVal e As ToolStripDropDownClosedEventArgs) Handles Deroulant.Closed
            FermeA = Environment.TickCount
        End Sub

        ' Choisir une ligne : texte, index, fermeture, puis ItemSelection (dont le traitement peut remplir à nouveau le contrôle).
        Private Sub Choisir(ByVal ligne As Integer)
            Deroulant.Close()
            TxtSaisie.Focus()
            SelectedIndex = ligne
            RaiseEvent ItemSelection(Me, EventArgs.Empty)
        End Sub

        Private Sub LstV_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LstV.MouseClick
            Dim item As ListViewItem = LstV.GetItemAt(e.X, e.Y)
            If item IsNot Nothing Then Choisir(item.Index)
        End Sub

        Private Sub LstV_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles LstV.PreviewKeyDown
            If e.KeyCode = Keys.Enter Then e.IsInputKey = True
        End Sub

        Private Sub LstV_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LstV.KeyDown
            If e.KeyCode = Keys.Enter AndAlso LstV.FocusedItem IsNot Nothing Then
                e.Handled = True
                Choisir(LstV.FocusedItem.Index)
            End If
        End Sub

        Private Sub LstV_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LstV.MouseMove
            If vBoolHoverRect Then Survoler(LstV.GetItemAt(e.X, e.Y))
        End Sub

        Private Sub LstV_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles LstV.MouseLeave
            Survoler(Nothing)
        End Sub

        Private Sub Survoler(ByVal item As ListViewItem)
            If item Is LigneSurvolee Then Exit Sub
            If LigneSurvolee IsNot Nothing Then LigneSurvolee.BackColor = LstV.BackColor
            LigneSurvolee = item
            If item IsNot Nothing Then item.BackColor = RowHoverColor
        End Sub

        Private Sub LstV_DrawColumnHeader(ByVal sender As Object, ByVal e As DrawListViewColumnHeaderEventArgs) Handles LstV.DrawColumnHeader
            Using fond As New SolidBrush(HeadingBackColor)
                e.Graphics.FillRectangle(fond, e.Bounds)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
            TextRenderer.DrawText(e.Graphics, e.Header.Text, LstV.Font, e.Bounds, HeadingForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub

        Private Sub LstV_DrawItem(ByVal sender As Object, ByVal e As DrawListViewItemEventArgs) Handles LstV.DrawItem
            e.DrawDefault = True
        End Sub

        Private Sub LstV_DrawSubItem(ByVal sender As Object, ByVal e As DrawListViewSubItemEventArgs) Handles LstV.DrawSubItem
            e.DrawDefault = True
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            TxtSaisie.SetBounds(Padding.Left + 1, Math.Max(0, (Height - TxtSaisie.Height) \ 2), Math.Max(0, Width - LargeurFleche - Padding.Horizontal - 2), TxtSaisie.Height)
        End Sub

        Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
            MyBase.OnBackColorChanged(e)
            TxtSaisie.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim fleche As New Rectangle(Width - LargeurFleche - 1, 1, LargeurFleche, Height - 2)
            Dim cx As Integer = fleche.X + fleche.Width \ 2
            Dim cy As Integer = fleche.Y + fleche.Height \ 2
            Using fond As New SolidBrush(ArrowBackColor), trait As New SolidBrush(If(Enabled, ArrowColor, SystemColors.GrayText)), bord As New Pen(BorderColor)
                e.Graphics.FillRectangle(fond, fleche)
                e.Graphics.FillPolygon(trait, New Point() {New Point(cx - 4, cy - 2), New Point(cx + 5, cy - 2), New Point(cx, cy + 3)})
                e.Graphics.DrawRectangle(bord, 0, 0, Width - 1, Height - 1)
                e.Graphics.DrawLine(bord, fleche.X - 1, 0, fleche.X - 1, Height - 1)
            End Using
        End Sub

    End Class

End Namespace
