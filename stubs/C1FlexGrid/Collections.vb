' Stand-in for the helper classes of C1.Win.C1FlexGrid (Rows, Cols, Column, Styles, CellStyle, CellRange, SortColEventArgs).
Namespace C1.Win.C1FlexGrid

    ''' <summary>Une cellule : valeur, style et image.</summary>
    Friend Class Cellule
        Public Valeur As Object
        Public Style As CellStyle
        Public Image As Image
    End Class

    ''' <summary>Une ligne de la grille ; ses cellules la suivent quand on trie.</summary>
    Friend Class LigneGrille
        Public Cellules As New Dictionary(Of Integer, Cellule)

        Public Function Cel(ByVal c As Integer, ByVal creer As Boolean) As Cellule
            Dim x As Cellule = Nothing
            If Not Cellules.TryGetValue(c, x) AndAlso creer Then
                x = New Cellule
                Cellules(c) = x
            End If
            Return x
        End Function
    End Class

    Public Class RowCollection
        Private mGrille As C1FlexGrid
        Private mFixed As Integer = 1
        Private mDefaultSize As Integer = 19
        Friend Liste As New List(Of LigneGrille)

        Friend Sub New(ByVal grille As C1FlexGrid)
            mGrille = grille
            Liste.Add(New LigneGrille)
        End Sub

        Public Property Count As Integer
            Get
                Return Liste.Count
            End Get
            Set(ByVal value As Integer)
                While Liste.Count > Math.Max(value, 0)
                    Liste.RemoveAt(Liste.Count - 1)
                End While
                While Liste.Count < value
                    Liste.Add(New LigneGrille)
                End While
                mGrille.ApresSuppression(mGrille.Row)
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return mFixed
            End Get
            Set(ByVal value As Integer)
                mFixed = value
                mGrille.Actualise()
            End Set
        End Property

        Public Property DefaultSize As Integer
            Get
                Return mDefaultSize
            End Get
            Set(ByVal value As Integer)
                mDefaultSize = value
                mGrille.Actualise()
            End Set
        End Property
    End Class

    Public Class ColumnCollection
        Private mGrille As C1FlexGrid
        ''' <summary>
        ''' Fixed columns start at 0 here, whereas a new C1FlexGrid has one fixed column for row
        ''' headers.
        ''' </summary>
        Private mFixed As Integer = 0
        Friend Liste As New List(Of Column)

        Friend Sub New(ByVal grille As C1FlexGrid)
            mGrille = grille
            Count = 10
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return Liste(index)
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return Liste.Count
            End Get
            Set(ByVal value As Integer)
                While Liste.Count > Math.Max(value, 0)
                    Liste.RemoveAt(Liste.Count - 1)
                End While
                While Liste.Count < value
                    Liste.Add(New Column(mGrille))
                End While
                ' Les cellules des colonnes retirées disparaissent avec elles
                For Each l In mGrille.Rows.Liste
                    For Each c In l.Cellules.Keys.Where(Function(k) k >= Liste.Count).ToList()
                        l.Cellules.Remove(c)
                    Next
                Next
                mGrille.Actualise()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return mFixed
            End Get
            Set(ByVal value As Integer)
                mFixed = value
                mGrille.Actualise()
            End Set
        End Property
    End Class

    Public Class Column
        Private mGrille As C1FlexGrid
        Private mVisible As Boolean = True
        Private mTextAlign As TextAlignEnum = TextAlignEnum.LeftCenter
        Friend Width As Integer = 75
        Friend AllowSorting As Boolean = True
        Friend DataType As Type

        Friend Sub New(ByVal grille As C1FlexGrid)
            mGrille = grille
        End Sub

        ''' <summary>Texte de la ligne d'en-tête 0 de cette colonne.</summary>
        Public Property Caption As String
            Get
                Return CStr(mGrille(0, mGrille.Cols.Liste.IndexOf(Me)))
            End Get
            Set(ByVal value As String)
                If mGrille.Rows.Count > 0 Then mGrille(0, mGrille.Cols.Liste.IndexOf(Me)) = value
            End Set
        End Property

        Public Property TextAlign As TextAlignEnum
            Get
                Return mTextAlign
            End Get
            Set(ByVal value As TextAlignEnum)
                mTextAlign = value
                mGrille.Actualise()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                mGrille.Actualise()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Only four properties exist here, whereas C1FlexGrid's CellStyle also carries alignment,
    ''' borders, a format and more.
    ''' </summary>
    Public Class CellStyle
        Public Property Name As String
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Font As Font
    End Class

    Public Class CellStyleCollection
        Private mParType As New Dictionary(Of CellStyleEnum, CellStyle)
        Private mParNom As New Dictionary(Of String, CellStyle)

        Public ReadOnly Property EmptyArea As New CellStyle

        ''' <summary>Le même style revient à chaque appel ; Normal (couleurs vides) rend l'aspect par défaut.</summary>
        Default Public ReadOnly Property Item(ByVal index As CellStyleEnum) As CellStyle
            Get
                If Not mParType.ContainsKey(index) Then mParType(index) = New CellStyle With {.Name = index.ToString}
                Return mParType(index)
            End Get
        End Property

        ''' <summary>
        ''' The basedOn argument is ignored, so the new style copies nothing, whereas C1FlexGrid's
        ''' Add starts the style from the given base style's settings.
        ''' </summary>
        Public Function Add(ByVal name As String, Optional ByVal basedOn As Object = Nothing) As CellStyle
            If Not mParNom.ContainsKey(name) Then mParNom(name) = New CellStyle With {.Name = name}
            Return mParNom(name)
        End Function
    End Class

    ''' <summary>Plage de cellules rognée à la grille ; n'y poser un style ne lève jamais d'erreur.</summary>
    Public Class CellRange
        Private mGrille As C1FlexGrid
        Private r1, c1, r2, c2 As Integer

        Friend Sub New(ByVal grille As C1FlexGrid, ByVal rA As Integer, ByVal cA As Integer, ByVal rB As Integer, ByVal cB As Integer)
            mGrille = grille
            r1 = Math.Max(Math.Min(rA, rB), 0)
            r2 = Math.Min(Math.Max(rA, rB), grille.Rows.Count - 1)
            c1 = Math.Max(Math.Min(cA, cB), 0)
            c2 = Math.Min(Math.Max(cA, cB), grille.Cols.Count - 1)
        End Sub

        Public Property Style As CellStyle
            Get
                If r1 > r2 OrElse c1 > c2 Then Return Nothing
                Dim x = mGrille.Rows.Liste(r1).Cel(c1, False)
                Return If(x Is Nothing, Nothing, x.Style)
            End Get
            Set(ByVal value As CellStyle)
                For r = r1 To r2
                    For c = c1 To c2
                        mGrille.Rows.Liste(r).Cel(c, True).Style = value
                    Next
                Next
                mGrille.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' There is no Handled property here, so a handler cannot stop the built-in sort, which
    ''' C1FlexGrid's BeforeSort handlers do by setting Handled.
    ''' </summary>
    Public Class SortColEventArgs
        Inherits EventArgs

        Public ReadOnly Property Col As Integer
        Public ReadOnly Property Order As SortFlags

        Public Sub New(ByVal col As Integer, ByVal order As SortFlags)
            Me.Col = col
            Me.Order = order
        End Sub
    End Class

End Namespace
