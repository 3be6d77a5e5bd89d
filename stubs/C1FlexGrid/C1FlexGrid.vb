' Stand-in for the ComponentOne grid control C1.Win.C1FlexGrid.C1FlexGrid: an owner-drawn WinForms grid with the members Dranotra calls.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace C1.Win.C1FlexGrid

    ''' <summary>
    ''' Grille dessinée à la main. Les lignes fixes en font partie : la ligne 0 est l'en-tête, les données
    ''' commencent à Rows.Fixed. Row / Col sont posés avant que MouseDown, Click et KeyUp ne partent.
    ''' </summary>
    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Public Event SelChange As EventHandler
        Public Event AfterSort(ByVal sender As Object, ByVal e As SortColEventArgs)

        Private ReadOnly mRows As RowCollection
        Private ReadOnly mCols As ColumnCollection
        Private ReadOnly mStyles As New CellStyleCollection
        Private WithEvents VBar As New VScrollBar
        Private WithEvents HBar As New HScrollBar
        Private mX() As Integer = {0}
        Private mRow As Integer = -1
        Private mCol As Integer = 0
        Private mMouseRow As Integer = -1
        Private mMouseCol As Integer = -1
        Private mRedraw As Boolean = True
        Private mEnInit As Boolean = True
        Private mExtendLastCol As Boolean
        Private mColumnInfo As String
        Private mTriCol As Integer = -1
        Private mTriOrdre As SortFlags
        Private mLigneImpr As Integer

        ' Réglages d'aspect acceptés sans effet
        Public Property AllowEditing As Boolean = True
        ''' <summary>
        ''' AllowEditing, AllowDragging and AllowResizing only keep the value given in this stub,
        ''' which has no cell editor and no column moving or resizing by mouse; in the library, each
        ''' of these lets the user edit cells, drag columns or resize them while it is enabled.
        ''' </summary>
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowResizing As AllowResizingEnum
        Public Property AllowSorting As AllowSortingEnum = AllowSortingEnum.Free
        Public Property AutoGenerateColumns As Boolean = True
        Public Property AutoResize As Boolean
        Public Property AutoSearch As AutoSearchEnum
        Public Property ShowSortPosition As Integer
        Public Property ShowThemedHeaders As ShowThemedHeadersEnum
        Public Property VisualStyle As Integer
        Public Property StyleInfo As String
        Public Property SelectionMode As SelectionModeEnum

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            mRows = New RowCollection(Me)
            mCols = New ColumnCollection(Me)
            VBar.Visible = False
            HBar.Visible = False
            HBar.SmallChange = 20
            Controls.Add(VBar)
            Controls.Add(HBar)
            mEnInit = False
            Actualise()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mEnInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mEnInit = False
            Actualise()
        End Sub

        Public ReadOnly Property Rows As RowCollection
            Get
                Return mRows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return mCols
            End Get
        End Property

        Public ReadOnly Property Styles As CellStyleCollection
            Get
                Return mStyles
            End Get
        End Property

        '--------------------------------------------------------------------------------- cellules

        ''' <summary>Valeur d'une cellule ; une cellule vide se lit "" (False dans une colonne Boolean).</summary>
        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Verifie(row, col)
                Dim x = mRows.Liste(row).Cel(col, False)
                If x IsNot Nothing AndAlso x.Valeur IsNot Nothing Then Return x.Valeur
                ' An empty cell reads as an empty string here, or False in a Boolean data row,
                ' where the library gives Nothing. Code that tests a cell against Nothing
                ' therefore never sees an empty cell in this stub.
                Return If(EstCoche(row, col), CObj(False), "")
            End Get
            Set(ByVal value As Object)
                Verifie(row, col)
                mRows.Liste(row).Cel(col, True).Valeur = Convertit(row, col, value)
                If mRedraw Then Invalidate()
            End Set
        End Property

        Public Function GetData(ByVal row As Integer, ByVal col As Integer) As Object
            Return Item(row, col)
        End Function

        Public Function GetCellRange(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer) As CellRange
            Return New CellRange(Me, r1, c1, r2, c2)
        End Function

        Public Sub SetCellImage(ByVal row As Integer, ByVal col As Integer, ByVal newImage As Image)
            Verifie(row, col)
            mRows.Liste(row).Cel(col, True).Image = newImage
            If mRedraw Then Invalidate()
        End Sub

        ''' <summary>Ajoute une ligne ; les champs séparés par des tabulations remplissent les colonnes à partir de 0.</summary>
        Public Sub AddItem(ByVal item As String)
            AddItem(item, mRows.Count)
        End Sub

        ''' <summary>Insère une ligne à index ; le curseur reste sur sa ligne de données.</summary>
        Public Sub AddItem(ByVal item As String, ByVal index As Integer)
            If index < 0 OrElse index > mRows.Count Then Throw New ArgumentOutOfRangeException("index")
            Dim l As New LigneGrille
            mRows.Liste.Insert(index, l)
            Dim champs = item.Split(ControlChars.Tab)
            For c = 0 To Math.Min(champs.Length, mCols.Count) - 1
                l.Cel(c, True).Valeur = Convertit(index, c, champs(c))
            Next
            If mRow >= index Then Curseur(mRow + 1, mCol)
            Actualise()
        End Sub

        Public Sub RemoveItem(ByVal index As Integer)
            If index < 0 OrElse index >= mRows.Count Then Throw New ArgumentOutOfRangeException("index")
            mRows.Liste.RemoveAt(index)
            ApresSuppression(If(mRow > index, mRow - 1, mRow))
        End Sub

        ''' <summary>Après un retrait de lignes, le curseur reste dans les données ou passe à -1.</summary>
        Friend Sub ApresSuppression(ByVal r As Integer)
            If r >= mRows.Count Then r = mRows.Count - 1
            If r < mRows.Fixed Then r = -1
            If r <> mRow Then Curseur(r, mCol)
            Actualise()
        End Sub

        Private Sub Verifie(ByVal row As Integer, ByVal col As Integer)
            If row < 0 OrElse row >= mRows.Count Then Throw New ArgumentOutOfRangeException("row")
            If col < 0 OrElse col >= mCols.Count Then Throw New ArgumentOutOfRangeException("col")
        End Sub

        Private Function EstCoche(ByVal row As Integer, ByVal col As Integer) As Boolean
            Return row >= mRows.Fixed AndAlso mCols(col).DataType Is GetType(Boolean)
        End Function

        ''' <summary>Dans une colonne Boolean, "0", "False", "True"... deviennent des Boolean.</summary>
        Private Function Convertit(ByVal row As Integer, ByVal col As Integer, ByVal value As Object) As Object
            If Not EstCoche(row, col) OrElse TypeOf value Is Boolean Then Return value
            Try
                Return CBool(value)
            Catch
                Return False
            End Try
        End Function

        Private Function Texte(ByVal row As Integer, ByVal col As Integer) As String
            Return Convert.ToString(Item(row, col))
        End Function

        '--------------------------------------------------------------------------------- curseur

        Public Property Row As Integer
            Get
                Return mRow
            End Get
            Set(ByVal value As Integer)
                Curseur(Math.Max(-1, Math.Min(value, mRows.Count - 1)), mCol)
            End Set
        End Property

        Public ReadOnly Property Col As Integer
            Get
                Return mCol
            End Get
        End Property

        Public ReadOnly Property MouseRow As Integer
            Get
                Return mMouseRow
            End Get
        End Property

        Public ReadOnly Property MouseCol As Integer
            Get
                Return mMouseCol
            End Get
        End Property

        Private Sub Curseur(ByVal r As Integer, ByVal c As Integer)
            If r = mRow AndAlso c = mCol Then Return
            mRow = r
            mCol = c
            If mRedraw Then Invalidate()
            RaiseEvent SelChange(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Première ligne (>= rowStart) dont le texte de la colonne col correspond, ou -1.</summary>
        Public Function FindRow(ByVal strFind As String, ByVal rowStart As Integer, ByVal col As Integer, ByVal caseSensitive As Boolean, ByVal fullMatch As Boolean, ByVal wrap As Boolean) As Integer
            Dim mode = If(caseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            Dim n = mRows.Count
            For i = 0 To n - 1
                Dim r = rowStart + i
                If r >= n Then
                    If Not wrap Then Exit For
                    r -= n
                End If
                Dim t = Texte(r, col)
                If If(fullMatch, String.Equals(t, strFind, mode), t.StartsWith(strFind, mode)) Then Return r
            Next
            Return -1
        End Function

        Public Function FindRow(ByVal objFind As Object, ByVal rowStart As Integer, ByVal col As Integer, ByVal wrap As Boolean) As Integer
            Return FindRow(Convert.ToString(objFind), rowStart, col, True, True, wrap)
        End Function

        ''' <summary>Fait défiler jusqu'à la cellule ; une ligne hors de la grille lève une erreur.</summary>
        Public Sub ShowCell(ByVal row As Integer, ByVal col As Integer)
            If row < 0 OrElse row >= mRows.Count Then Throw New ArgumentOutOfRangeException("row")
            Montre(row, col)
        End Sub

        Private Sub Montre(ByVal row As Integer, ByVal col As Integer)
            Dim fr = Math.Min(mRows.Fixed, mRows.Count)
            If row >= fr Then
                Dim visibles = Math.Max(1, (Zone.Height - fr * HauteurLigne) \ HauteurLigne)
                If row - fr < VBar.Value Then VBar.Value = row - fr
                If row - fr >= VBar.Value + visibles Then VBar.Value = Math.Min(VMax, row - fr - visibles + 1)
            End If
            Dim fc = Math.Min(mCols.Fixed, mCols.Count)
            If col >= fc AndAlso col < mCols.Count Then
                Dim debut = mX(col) - mX(fc), fin = mX(col + 1) - mX(fc), large = Zone.Width - mX(fc)
                If fin > HBar.Value + large Then HBar.Value = Math.Min(HMax, fin - large)
                If debut < HBar.Value Then HBar.Value = debut
            End If
        End Sub

        '--------------------------------------------------------------------------------- affichage

        Public Property Redraw As Boolean
            Get
                Return mRedraw
            End Get
            Set(ByVal value As Boolean)
                mRedraw = value
                Actualise()
            End Set
        End Property

        Public Property ExtendLastCol As Boolean
            Get
                Return mExtendLastCol
            End Get
            Set(ByVal value As Boolean)
                mExtendLastCol = value
                Actualise()
            End Set
        End Property

        ''' <summary>
        ''' Chaîne du concepteur : "nbCols,nbColsFixes,0,0,0,95,Columns:" puis, par colonne, "i{Cle:Valeur;...}"
        ''' suivi d'une tabulation. Sont repris Width, Caption, Visible, AllowSorting et, dans Style,
        ''' DataType et TextAlign.
        ''' </summary>
        Public Property ColumnInfo As String
            Get
                Return mColumnInfo
            End Get
            Set(ByVal value As String)
                mColumnInfo = value
                If String.IsNullOrEmpty(value) Then Return
                Dim p = value.IndexOf("Columns:")
                Dim tete = If(p < 0, value, value.Substring(0, p)).Split(","c)
                mCols.Count = CInt(tete(0))
                If tete.Length > 1 AndAlso IsNumeric(tete(1)) Then mCols.Fixed = CInt(tete(1))
                If p < 0 Then Return
                For Each entree In value.Substring(p + 8).Split(ControlChars.Tab)
                    Dim a = entree.IndexOf("{"c), b = entree.LastIndexOf("}"c)
                    If a < 1 OrElse b < a OrElse CInt(entree.Substring(0, a)) >= mCols.Count Then Continue For
                    Dim colonne = mCols(CInt(entree.Substring(0, a)))
                    For Each kv In Paires(entree.Substring(a + 1, b - a - 1))
                        Select Case kv.Key
                            Case "Width" : colonne.Width = CInt(kv.Value)
                            Case "Caption" : colonne.Caption = kv.Value
                            Case "Visible" : colonne.Visible = CBool(kv.Value)
                            Case "AllowSorting" : colonne.AllowSorting = CBool(kv.Value)
                            Case "Style"
                                For Each st In Paires(kv.Value)
                                    If st.Key = "DataType" Then colonne.DataType = Type.GetType(st.Value)
                                    If st.Key = "TextAlign" Then [Enum].TryParse(st.Value, colonne.TextAlign)
                                Next
                        End Select
                    Next
                Next
            End Set
        End Property

        ''' <summary>Découpe "Cle:Valeur;Cle:""texte;avec ""guillemets"" doublés"";" en paires.</summary>
        Private Shared Function Paires(ByVal s As String) As List(Of KeyValuePair(Of String, String))
            Dim res As New List(Of KeyValuePair(Of String, String))
            Dim i = 0
            While i < s.Length
                Dim dp = s.IndexOf(":"c, i)
                If dp < 0 Then Exit While
                Dim cle = s.Substring(i, dp - i).Trim()
                Dim val As New System.Text.StringBuilder
                i = dp + 1
                If i < s.Length AndAlso s(i) = """"c Then
                    i += 1
                    While i < s.Length AndAlso Not (s(i) = """"c AndAlso (i + 1 >= s.Length OrElse s(i + 1) <> """"c))
                        val.Append(s(i))
                        i += If(s(i) = """"c, 2, 1)
                    End While
                    i += 1
                End If
                Dim pv = s.IndexOf(";"c, i)
                If pv < 0 Then pv = s.Length
                val.Append(s.Substring(i, pv - i))
                i = pv + 1
                res.Add(New KeyValuePair(Of String, String)(cle, val.ToString()))
            End While
            Return res
        End Function

        Public Sub AutoSizeCols()
            For c = 0 To mCols.Count - 1
                Dim w = 10
                For r = 0 To mRows.Count - 1
                    Dim x = mRows.Liste(r).Cel(c, False)
                    If x IsNot Nothing AndAlso x.Image IsNot Nothing Then w = Math.Max(w, x.Image.Width + 2)
                    If EstCoche(r, c) Then
                        w = Math.Max(w, 20)
                    Else
                        w = Math.Max(w, TextRenderer.MeasureText(Texte(r, c), Police(x)).Width + 6)
                    End If
                Next
                mCols(c).Width = w
            Next
            Actualise()
        End Sub

        Public Sub AutoSizeRows()
            Dim h = Font.Height + 4
            For Each l In mRows.Liste
                For Each x In l.Cellules.Values
                    If x.Image IsNot Nothing Then h = Math.Max(h, x.Image.Height + 2)
                Next
            Next
            ' This stub gives every row the same height through DefaultSize: the font height plus
            ' 4, or the tallest image plus 2. The library's AutoSizeRows sizes each row to its own
            ' content.
            mRows.DefaultSize = h
        End Sub

        Private ReadOnly Property HauteurLigne As Integer
            Get
                Return Math.Max(mRows.DefaultSize, 4)
            End Get
        End Property

        Private ReadOnly Property Zone As Rectangle
            Get
                Return New Rectangle(0, 0, ClientSize.Width - If(VBar.Visible, VBar.Width, 0), ClientSize.Height - If(HBar.Visible, HBar.Height, 0))
            End Get
        End Property

        Private ReadOnly Property VMax As Integer
            Get
                Return Math.Max(0, VBar.Maximum - VBar.LargeChange + 1)
            End Get
        End Property

        Private ReadOnly Property HMax As Integer
            Get
                Return Math.Max(0, HBar.Maximum - HBar.LargeChange + 1)
            End Get
        End Property

        ''' <summary>Recalcule les abscisses des colonnes et les barres de défilement, puis redessine.</summary>
        Friend Sub Actualise()
            If mEnInit OrElse Not mRedraw OrElse mCols Is Nothing Then Return
            Dim h = HauteurLigne
            Dim fr = Math.Min(mRows.Fixed, mRows.Count), fc = Math.Min(mCols.Fixed, mCols.Count)
            Dim nDefil = mRows.Count - fr
            Dim vb = False, hb = False
            For passe = 1 To 2
                Dim larg = ClientSize.Width - If(vb, VBar.Width, 0), haut = ClientSize.Height - If(hb, HBar.Height, 0)
                ReDim mX(mCols.Count)
                Dim derniere = -1
                For c = 0 To mCols.Count - 1
                    mX(c + 1) = mX(c) + If(mCols(c).Visible, mCols(c).Width, 0)
                    If mCols(c).Visible Then derniere = c
                Next
                Dim reste = larg - mX(mCols.Count)
                If mExtendLastCol AndAlso derniere >= 0 AndAlso reste > 0 Then
                    For c = derniere + 1 To mCols.Count
                        mX(c) += reste
                    Next
                End If
                vb = fr * h + nDefil * h > haut
                hb = mX(mCols.Count) > larg
            Next
            VBar.Visible = vb
            HBar.Visible = hb
            Dim z = Zone
            VBar.SetBounds(z.Width, 0, VBar.Width, z.Height)
            HBar.SetBounds(0, z.Height, z.Width, HBar.Height)
            VBar.Maximum = Math.Max(0, nDefil - 1)
            VBar.LargeChange = Math.Max(1, (z.Height - fr * h) \ h)
            If VBar.Value > VMax Then VBar.Value = VMax
            HBar.Maximum = Math.Max(0, mX(mCols.Count) - mX(fc) - 1)
            HBar.LargeChange = Math.Max(1, z.Width - mX(fc))
            If HBar.Value > HMax Then HBar.Value = HMax
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Actualise()
        End Sub

        Private Sub Barre_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles VBar.ValueChanged, HBar.ValueChanged
            Invalidate()
        End Sub

        Private Function YLigne(ByVal r As Integer) As Integer
            Return If(r < mRows.Fixed, r, r - VBar.Value) * HauteurLigne
        End Function

        Private Function XCol(ByVal c As Integer) As Integer
            Return If(c < mCols.Fixed, mX(c), mX(c) - HBar.Value)
        End Function

        ''' <summary>Cellule sous le point (-1 hors des cellules).</summary>
        Private Sub Touche(ByVal pt As Point, ByRef r As Integer, ByRef c As Integer)
            r = -1
            c = -1
            Dim z = Zone
            If Not z.Contains(pt) Then Return
            Dim fr = Math.Min(mRows.Fixed, mRows.Count)
            r = pt.Y \ HauteurLigne
            If r >= fr Then r += VBar.Value
            If r >= mRows.Count Then r = -1
            Dim fc = Math.Min(mCols.Fixed, mCols.Count)
            Dim x = If(pt.X < mX(fc), pt.X, pt.X + HBar.Value)
            For i = If(pt.X < mX(fc), 0, fc) To mCols.Count - 1
                If x >= mX(i) AndAlso x < mX(i + 1) Then c = i
            Next
            If c < 0 Then r = -1
            If r < 0 Then c = -1
        End Sub

        ''' <summary>Couleurs et police d'une cellule (style posé, sinon celles de la grille).</summary>
        Private Sub Aspect(ByVal r As Integer, ByVal c As Integer, ByRef fond As Color, ByRef encre As Color)
            Dim fixe = r < mRows.Fixed OrElse c < mCols.Fixed
            fond = If(fixe, SystemColors.Control, SystemColors.Window)
            encre = SystemColors.WindowText
            Dim x = mRows.Liste(r).Cel(c, False)
            If x IsNot Nothing AndAlso x.Style IsNot Nothing Then
                If Not x.Style.BackColor.IsEmpty Then fond = x.Style.BackColor
                If Not x.Style.ForeColor.IsEmpty Then encre = x.Style.ForeColor
            End If
        End Sub

        Private Function Police(ByVal x As Cellule) As Font
            If x IsNot Nothing AndAlso x.Style IsNot Nothing AndAlso x.Style.Font IsNot Nothing Then Return x.Style.Font
            Return Font
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            Dim z = Zone, h = HauteurLigne
            Dim fr = Math.Min(mRows.Fixed, mRows.Count), fc = Math.Min(mCols.Fixed, mCols.Count)
            Dim lignes As New List(Of Integer), colonnes As New List(Of Integer)
            For r = fr + VBar.Value To mRows.Count - 1
                If YLigne(r) >= z.Height Then Exit For
                lignes.Add(r)
            Next
            For c = fc To mCols.Count - 1
                If XCol(c) >= z.Width Then Exit For
                If XCol(c + 1) > mX(fc) Then colonnes.Add(c)
            Next
            ' Cellules défilantes, puis colonnes fixes, puis lignes fixes par-dessus
            For passe = 0 To 3
                Dim rs = If(passe < 2, lignes, Enumerable.Range(0, fr))
                Dim cs = If(passe Mod 2 = 0, colonnes, Enumerable.Range(0, fc))
                Dim x0 = If(passe Mod 2 = 0, mX(fc), 0), y0 = If(passe < 2, fr * h, 0)
                g.SetClip(New Rectangle(x0, y0, z.Width - x0, z.Height - y0))
                For Each r In rs
                    For Each c In cs
                        If mX(c + 1) > mX(c) Then DessineCellule(g, r, c, New Rectangle(XCol(c), YLigne(r), mX(c + 1) - mX(c), h))
                    Next
                Next
            Next
            g.ResetClip()
            MyBase.OnPaint(e)
        End Sub

        Private Sub DessineCellule(ByVal g As Graphics, ByVal r As Integer, ByVal c As Integer, ByVal rc As Rectangle)
            Dim fond, encre As Color
            Aspect(r, c, fond, encre)
            ' Only SelectionModeEnum.Row highlights a whole row in this stub; every other mode
            ' highlights the single current cell. The library lets the user extend a range or
            ' select several rows in those modes.
            If r = mRow AndAlso r >= mRows.Fixed AndAlso c >= mCols.Fixed AndAlso (SelectionMode = SelectionModeEnum.Row OrElse c = mCol) Then
                fond = SystemColors.Highlight
                encre = SystemColors.HighlightText
            End If
            Using b As New SolidBrush(fond)
                g.FillRectangle(b, rc)
            End Using
            g.DrawLine(SystemPens.ControlDark, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
            g.DrawLine(SystemPens.ControlDark, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            Dim x = mRows.Liste(r).Cel(c, False)
            If x IsNot Nothing AndAlso x.Image IsNot Nothing Then
                g.DrawImage(x.Image, rc.X + 1, rc.Y + (rc.Height - x.Image.Height) \ 2, x.Image.Width, x.Image.Height)
            End If
            If EstCoche(r, c) Then
                ControlPaint.DrawCheckBox(g, New Rectangle(rc.X + (rc.Width - 13) \ 2, rc.Y + (rc.Height - 13) \ 2, 13, 13), If(CBool(Item(r, c)), ButtonState.Checked, ButtonState.Normal))
            Else
                Dim alignement = {TextFormatFlags.Left, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right}(mCols(c).TextAlign)
                TextRenderer.DrawText(g, Texte(r, c), Police(x), Rectangle.Inflate(rc, -2, 0), encre, alignement Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            End If
        End Sub

        '--------------------------------------------------------------------------------- souris, clavier

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            Touche(e.Location, mMouseRow, mMouseCol)
            MyBase.OnMouseMove(e)
        End Sub

        ''' <summary>Un clic sur une cellule de données la rend courante avant l'événement MouseDown ; un clic gauche sur l'en-tête trie.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If CanFocus Then Focus()
            Touche(e.Location, mMouseRow, mMouseCol)
            If mMouseRow >= mRows.Fixed Then
                Curseur(mMouseRow, mMouseCol)
                Montre(mMouseRow, mMouseCol)
            ElseIf mMouseRow >= 0 AndAlso e.Button = MouseButtons.Left AndAlso e.Clicks = 1 Then
                Trie(mMouseCol)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            VBar.Value = Math.Max(0, Math.Min(VMax, VBar.Value - Math.Sign(e.Delta) * 3))
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Les flèches, pages, début et fin déplacent le curseur avant KeyUp.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            Dim r = mRow, c = mCol
            Select Case e.KeyCode
                Case Keys.Up : r -= 1
                Case Keys.Down : r += 1
                Case Keys.PageUp : r -= VBar.LargeChange
                Case Keys.PageDown : r += VBar.LargeChange
                Case Keys.Home : r = 0
                Case Keys.End : r = mRows.Count
                Case Keys.Left : c -= 1
                Case Keys.Right : c += 1
            End Select
            If (r <> mRow OrElse c <> mCol) AndAlso mRows.Count > mRows.Fixed AndAlso mCols.Count > 0 Then
                r = Math.Max(mRows.Fixed, Math.Min(mRows.Count - 1, r))
                c = Math.Max(0, Math.Min(mCols.Count - 1, c))
                Curseur(r, c)
                Montre(r, c)
            End If
            MyBase.OnKeyDown(e)
        End Sub

        '--------------------------------------------------------------------------------- tri

        ''' <summary>Trie les lignes de données sur la colonne c, en alternant croissant et décroissant, puis lève AfterSort.</summary>
        Private Sub Trie(ByVal c As Integer)
            Dim fr = Math.Min(mRows.Fixed, mRows.Count)
            If AllowSorting = AllowSortingEnum.None OrElse Not mCols(c).AllowSorting OrElse mRows.Count - fr < 1 Then Return
            mTriOrdre = If(c = mTriCol AndAlso mTriOrdre = SortFlags.Ascending, SortFlags.Descending, SortFlags.Ascending)
            mTriCol = c
            Dim cle As Func(Of LigneGrille, String) = Function(l) Convert.ToString(If(l.Cel(c, False) Is Nothing, "", l.Cel(c, False).Valeur))
            Dim comparateur = Comparer(Of String).Create(AddressOf CompareValeurs)
            Dim donnees = mRows.Liste.Skip(fr)
            Dim triees = If(mTriOrdre = SortFlags.Ascending, donnees.OrderBy(cle, comparateur), donnees.OrderByDescending(cle, comparateur)).ToList()
            mRows.Liste.RemoveRange(fr, triees.Count)
            mRows.Liste.AddRange(triees)
            Invalidate()
            RaiseEvent AfterSort(Me, New SortColEventArgs(c, mTriOrdre))
        End Sub

        ''' <summary>Nombres et dates selon leur valeur, le reste en texte sans casse.</summary>
        Private Shared Function CompareValeurs(ByVal a As String, ByVal b As String) As Integer
            Dim na, nb As Double
            If Double.TryParse(a, na) AndAlso Double.TryParse(b, nb) Then Return na.CompareTo(nb)
            Dim da, db As Date
            If Date.TryParse(a, da) AndAlso Date.TryParse(b, db) Then Return da.CompareTo(db)
            Return String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
        End Function

        '--------------------------------------------------------------------------------- copie, impression

        ''' <summary>Met la sélection (la ligne en mode Row, sinon la cellule) dans le presse-papiers, champs séparés par des tabulations.</summary>
        Public Sub Copy()
            If mRow < 0 Then Return
            Dim champs As New List(Of String)
            For c = 0 To mCols.Count - 1
                If If(SelectionMode = SelectionModeEnum.Row, mCols(c).Visible, c = mCol) Then champs.Add(Texte(mRow, c))
            Next
            Clipboard.SetText(String.Join(vbTab, champs))
        End Sub

        ''' <summary>Imprime la grille sous un titre ; ShowPreviewDialog passe par l'aperçu.</summary>
        Public Sub PrintGrid(ByVal docName As String, ByVal flags As PrintGridFlags)
            Using doc As New PrintDocument
                doc.DocumentName = docName
                AddHandler doc.BeginPrint, Sub() mLigneImpr = Math.Min(mRows.Fixed, mRows.Count)
                AddHandler doc.PrintPage, Sub(s, e) ImprimePage(e, docName)
                ' Only ShowPreviewDialog is read from the flags. Other PrintGridFlags of the
                ' library, such as ShowPrintDialog or FitToPageWidth, change nothing here, and
                ' ImprimePage always shrinks a grid wider than the margins to fit the page width.
                If (flags And PrintGridFlags.ShowPreviewDialog) <> 0 Then
                    Using apercu As New PrintPreviewDialog
                        apercu.Document = doc
                        apercu.Text = docName
                        apercu.ShowDialog()
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub

        ''' <summary>Une page : titre, lignes fixes, puis autant de lignes de données que la page en tient, à l'échelle de la largeur.</summary>
        Private Sub ImprimePage(ByVal e As PrintPageEventArgs, ByVal titre As String)
            Dim g = e.Graphics, m = e.MarginBounds
            Dim colonnes = Enumerable.Range(0, mCols.Count).Where(Function(c) mCols(c).Visible).ToList()
            Dim total = Math.Max(1, colonnes.Sum(Function(c) mCols(c).Width))
            Dim echelle = Math.Min(1.0F, CSng(m.Width / total))
            g.TranslateTransform(m.Left, m.Top)
            g.ScaleTransform(echelle, echelle)
            Dim hauteur = CInt(m.Height / echelle), h = CInt(Font.GetHeight(g)) + 4, y = 0
            Using policeTitre As New Font(Font.FontFamily, Font.Size + 4, FontStyle.Bold)
                g.DrawString(titre, policeTitre, Brushes.Black, 0, 0)
                y = CInt(policeTitre.GetHeight(g)) + 10
            End Using
            Dim fmt As New StringFormat With {.FormatFlags = StringFormatFlags.NoWrap, .Trimming = StringTrimming.EllipsisCharacter, .LineAlignment = StringAlignment.Center}
            Dim imprime = Sub(r As Integer)
                              Dim x = 0
                              For Each c In colonnes
                                  Dim rc As New Rectangle(x, y, mCols(c).Width, h)
                                  Dim fond, encre As Color
                                  Aspect(r, c, fond, encre)
                                  Using b As New SolidBrush(fond), t As New SolidBrush(encre)
                                      g.FillRectangle(b, rc)
                                      g.DrawRectangle(Pens.Gray, rc)
                                      fmt.Alignment = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}(mCols(c).TextAlign)
                                      Dim s = If(EstCoche(r, c), If(CBool(Item(r, c)), "X", ""), Texte(r, c))
                                      g.DrawString(s, Police(mRows.Liste(r).Cel(c, False)), t, RectangleF.Inflate(rc, -2, 0), fmt)
                                  End Using
                                  x += mCols(c).Width
                              Next
                              y += h
                          End Sub
            For r = 0 To Math.Min(mRows.Fixed, mRows.Count) - 1
                imprime(r)
            Next
            Dim debut = mLigneImpr
            While mLigneImpr < mRows.Count AndAlso (y + h <= hauteur OrElse mLigneImpr = debut)
                imprime(mLigneImpr)
                mLigneImpr += 1
            End While
            e.HasMorePages = mLigneImpr < mRows.Count
        End Sub

    End Class

End Namespace
