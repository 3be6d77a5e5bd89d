' Lets the user pick a store, or one of its storage locations, from a two-level tree built from
' the magasins and emplacements tables. LectureMag fills the tree on load and preselects the first
' store. Selecting a node writes vgIdMagasin and vgIdAdresse, and each button sets RetourValide
' before closing. Image index 2 marks location nodes, and both AfterSelect and CmdVa0_Click depend
' on that.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.TreeNode

Friend Class FrmChoixAdrMag
	Inherits System.Windows.Forms.Form

    Dim NodeEnCours As TreeNode

    Private Sub FrmChoixAdrMag_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        Me.Text = LireChaine(276)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        ' The order of these icons fixes image indexes 0, 1 and 2, which the tree code uses to
        ' tell nodes apart.
        ImlDArbo.Images.Add(Obj_Res_Dranotra.LireResIcone(6))
        ImlDArbo.Images.Add(Obj_Res_Dranotra.LireResIcone(7))
        ImlDArbo.Images.Add(Obj_Res_Dranotra.LireResIcone(8))

        TRVMagasins.ImageList = ImlDArbo

        LectureMag()
    End Sub

    Private Sub LectureMag()
        Dim DataSet As DataSet
        Dim X As Integer

        Dim DerMag As String = ""
        Dim NodeLuMag As TreeNode
        Dim NodeLuAdr As TreeNode

        TRVMagasins.BeginUpdate()

        ' Supprimer les éléments actuels du Tree
        TRVMagasins.Nodes.Clear()

        ' Sorting by idmag groups each store's rows, so comparing with DerMag creates each store
        ' node once. The outer join gives a store with no locations one row whose idempl is null.
        OuvrirDataSet("select magasins.idmag,idempl from magasins left outer join emplacements on magasins.idmag=emplacements.idmag" & " order by magasins.idmag,idempl", DataSet)
        For X = 0 To DataSet.Tables(0).Rows.Count - 1
            If DerMag <> DataSet.Tables(0).Rows(X).Item(0) Then
                NodeLuMag = TRVMagasins.Nodes.Add(DataSet.Tables(0).Rows(X).Item(0), DataSet.Tables(0).Rows(X).Item(0))
                NodeLuMag.ImageIndex = 0
                NodeLuMag.SelectedImageIndex = 0
                DerMag = DataSet.Tables(0).Rows(X).Item(0)
            End If
            If Not IsDBNull(DataSet.Tables(0).Rows(X).Item(1)) Then
                ' The child key is the store name followed by idempl, for example "M1" and "A05"
                ' give "M1A05". ExtCodeFamille strips the parent's length to get "A05" back.
                NodeLuAdr = TRVMagasins.Nodes.Find(NodeLuMag.Name, True)(0).Nodes.Add(NodeLuMag.Name & DataSet.Tables(0).Rows(X).Item(1), DataSet.Tables(0).Rows(X).Item(1), 2, 2)
            Else
                ' A store with no location gets image 1, the same image an expanded store gets.
                NodeLuMag.ImageIndex = 1
                NodeLuMag.SelectedImageIndex = 1
            End If
        Next
        DataSet.Dispose()


        TRVMagasins.EndUpdate()

        ' With no rows the validate button stays disabled. Otherwise the first store is the
        ' default choice, with "*" as its address.
        If TRVMagasins.GetNodeCount(True) = 0 Then
            CmdVA0.Enabled = False
        Else
            NodeEnCours = TRVMagasins.Nodes(0)
            CmdVA0.Enabled = True
            vgIdMagasin = NodeEnCours.Name
            vgIdAdresse = "*"
        End If
    End Sub

    Private Sub trvmagasins_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterCollapse
        Dim Node As TreeNode = eventArgs.Node
        ' --- Remonter l'image du magasin du dessous
        Node.ImageIndex = 0
    End Sub

    Private Sub trvmagasins_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterExpand
        Dim Node As TreeNode = eventArgs.Node
        '-- Descendre l'image du magasin
        Node.ImageIndex = 1
    End Sub

    Private Sub TRVMagasins_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TRVMagasins.AfterSelect
        Dim Node As TreeNode

        Node = e.Node

        NodeEnCours = Node

        ' Store nodes only ever get image 0 or 1, so index 2 means a location node.
        If Node.ImageIndex = 2 Then
            vgIdMagasin = Node.Parent.Name
            vgIdAdresse = ExtCodeFamille(Node)
        Else
            vgIdMagasin = Node.Name
            vgIdAdresse = "*"
        End If
    End Sub

    Private Function ExtCodeFamille(ByVal vNode As TreeNode) As String
        ExtCodeFamille = Mid(vNode.Name, Len(vNode.Parent.Name) + 1)
    End Function

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Try
            ' If no node has been chosen, NodeEnCours is Nothing, the call throws, and the Catch
            ' shows message 288.
            If NodeEnCours.ImageIndex = 2 Then
                RetourValide = True
            Else
                ' When vgParamMagAdr is set, a store alone is rejected and the form stays open.
                If vgParamMagAdr Then
                    Obj_Res_Dranotra.Message(288, "")
                    Exit Sub
                End If
                RetourValide = True
            End If
            Me.Close()
        Catch
            Obj_Res_Dranotra.Message(288, "")
        End Try
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub

End Class
