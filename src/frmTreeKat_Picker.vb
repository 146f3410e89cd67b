' Shows tblKategorieKosztow as a tree so the user can pick a cost category. On load, the level-0
' rows (all of them, or only one when an id was given) become root nodes, and the chain addrow,
' addrow2, addrow3, addrow4 adds children by IdNadKategorii, so the tree is at most five levels
' deep. Every node's Tag holds its row's first column, and that value is both the parent key for
' the next query and the value handed back. frmInit must run before the form loads.
' Double-clicking a node writes its value to the stored combo box and closes the form, and losing
' focus closes it without a choice.
Imports System.Data.OleDb
Public Class frmTreeKat_Picker

    ''' <summary>
    ''' Combo box that receives the picked category. It stays Nothing until frmInit runs, so a
    ''' double-click before then would fail.
    ''' </summary>
    Dim ctl As ComboBox
    ''' <summary>
    ''' When True, a pick also writes the node's depth into frm_Kartoteki_Kategorie.
    ''' </summary>
    Dim _PokazPoziom As Boolean
    ''' <summary>
    ''' Zero means all level-0 categories become roots; any other value keeps only the root with
    ''' that id.
    ''' </summary>
    Dim IdKosztu As Long

    ' Add the top nodes to the treeview
    Private Sub AddNodes()
        Dim cnAdoConnection As OleDbConnection
        Dim dShortAdoDataSet As DataSet
        Dim sShortSQL As String
        Dim adShortAdoDataAdapter As OleDbDataAdapter

        cnAdoConnection = clsData.DataModule.GetConnection()

        dShortAdoDataSet = New DataSet
        'tblKategorieKosztow
        cnAdoConnection.Open()
        Dim tblKatKostSet As DataSet
        Dim tblKatKostAdapter As OleDbDataAdapter
        Dim tblKatKosRow As DataRow
        Dim tblKatKostTable As DataTable

        ' For example, IdKosztu = 5 gives one root if row 5 has Poziom = 0, and an empty tree
        ' otherwise.
        If IdKosztu = 0 Then
            sShortSQL = "SELECT * FROM tblKategorieKosztow WHERE Poziom=0;"
        Else
            sShortSQL = "SELECT * FROM tblKategorieKosztow WHERE (((tblKategorieKosztow.Poziom)=0) AND ((tblKategorieKosztow.IdKatKoszt)=" & IdKosztu & ")); "
        End If

        adShortAdoDataAdapter = New OleDbDataAdapter(sShortSQL, cnAdoConnection)
        ' The filled table is named after the SQL text, so it is read back below by index, not by
        ' name.
        adShortAdoDataAdapter.Fill(dShortAdoDataSet, sShortSQL)

        tblKatKostSet = New DataSet
        Dim SQL As String = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=1;"
        tblKatKostAdapter = New OleDbDataAdapter(SQL, cnAdoConnection)
        adShortAdoDataAdapter.Fill(tblKatKostSet, SQL)

        tblKatKostTable = dShortAdoDataSet.Tables(0)

        Dim tmpNode As TreeNode

        For Each tblKatKosRow In tblKatKostTable.Rows
            tmpNode = New TreeNode(CType(tblKatKosRow("NazwaKategorii"), String))
            TreeView1.Nodes.Add(tmpNode)
            ' The first column is used as the key, so it must be the id that child rows store in
            ' IdNadKategorii.
            tmpNode.Tag = tblKatKosRow(0)
            tmpNode.Expand()
            ' This connection stays open while addrow and each deeper level open their own, one
            ' more per level of nesting.
            addrow(tmpNode)
        Next
        cnAdoConnection.Close()
        cnAdoConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Adds one level of children under node, sorted by name, and expands each child so the first
    ''' two levels show opened.
    ''' </summary>
    Private Sub addrow(ByVal node As TreeNode)
        Dim cnAdoConnection As OleDbConnection
        Dim dShortAdoDataSet As DataSet
        Dim sShortSQL As String
        Dim adShortAdoDataAdapter As OleDbDataAdapter
        cnAdoConnection = clsData.DataModule.GetConnection()
        dShortAdoDataSet = New DataSet
        Dim tblKatKostRow As DataRow
        ' OleDb binds "?" by position, so the parameter name given below is only a label; the
        ' single value must be the parent's Tag.
        sShortSQL = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=? ORDER BY tblKategorieKosztow.NazwaKategorii;"
        cnAdoConnection.Open()
        adShortAdoDataAdapter = New OleDbDataAdapter(sShortSQL, cnAdoConnection)
        adShortAdoDataAdapter.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        adShortAdoDataAdapter.Fill(dShortAdoDataSet, "test")
        Dim tblKatKostTable = dShortAdoDataSet.Tables(0)

        Dim tmpnode As TreeNode
        For Each tblKatKostRow In tblKatKostTable.Rows
            tmpnode = node.Nodes.Add(tblKatKostRow("NazwaKategorii"))
            tmpnode.Tag = tblKatKostRow(0)
            tmpnode.Expand()
            ' Nodes from this level down are not expanded, so they show collapsed until the user
            ' opens them.
            addrow2(tmpnode)
        Next
        cnAdoConnection.Close()
        cnAdoConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Same query as addrow, one level deeper, without expanding the added nodes.
    ''' </summary>
    Private Sub addrow2(ByVal node As TreeNode)
        Dim cnAdoConnection As OleDbConnection
        Dim dShortAdoDataSet As DataSet
        Dim sShortSQL As String
        Dim adShortAdoDataAdapter As OleDbDataAdapter
        cnAdoConnection = clsData.DataModule.GetConnection()
        dShortAdoDataSet = New DataSet
        Dim tblKatKostRow As DataRow
        sShortSQL = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=? ORDER BY tblKategorieKosztow.NazwaKategorii;"
        cnAdoConnection.Open()
        adShortAdoDataAdapter = New OleDbDataAdapter(sShortSQL, cnAdoConnection)
        adShortAdoDataAdapter.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        adShortAdoDataAdapter.Fill(dShortAdoDataSet, "test")
        Dim tblKatKostTable = dShortAdoDataSet.Tables(0)

        Dim tmpnode As TreeNode
        For Each tblKatKostRow In tblKatKostTable.Rows
            tmpnode = node.Nodes.Add(tblKatKostRow("NazwaKategorii"))
            tmpnode.Tag = tblKatKostRow(0)
            addrow3(tmpnode)
        Next
        cnAdoConnection.Close()
        cnAdoConnection.Dispose()
    End Sub
    ''' <summary>
    ''' Fourth level of the chain; it passes each child to addrow4 for the last level.
    ''' </summary>
    Private Sub addrow3(ByVal node As TreeNode)
        Dim cnAdoConnection As OleDbConnection
        Dim dShortAdoDataSet As DataSet
        Dim sShortSQL As String
        Dim adShortAdoDataAdapter As OleDbDataAdapter
        cnAdoConnection = clsData.DataModule.GetConnection()
        dShortAdoDataSet = New DataSet
        Dim tblKatKostRow As DataRow
        sShortSQL = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=? ORDER BY tblKategorieKosztow.NazwaKategorii;"
        cnAdoConnection.Open()
        adShortAdoDataAdapter = New OleDbDataAdapter(sShortSQL, cnAdoConnection)
        adShortAdoDataAdapter.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        adShortAdoDataAdapter.Fill(dShortAdoDataSet, "test")
        Dim tblKatKostTable = dShortAdoDataSet.Tables(0)

        Dim tmpnode As TreeNode
        For Each tblKatKostRow In tblKatKostTable.Rows
            tmpnode = node.Nodes.Add(tblKatKostRow("NazwaKategorii"))
            tmpnode.Tag = tblKatKostRow(0)
            addrow4(tmpnode)
        Next
        cnAdoConnection.Close()
        cnAdoConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Last level: its children are added without a further query, so categories nested deeper than
    ''' five levels never appear.
    ''' </summary>
    Private Sub addrow4(ByVal node As TreeNode)
        Dim cnAdoConnection As OleDbConnection
        Dim dShortAdoDataSet As DataSet
        Dim sShortSQL As String
        Dim adShortAdoDataAdapter As OleDbDataAdapter
        cnAdoConnection = clsData.DataModule.GetConnection()
        dShortAdoDataSet = New DataSet
        Dim tblKatKostRow As DataRow
        sShortSQL = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=? ORDER BY tblKategorieKosztow.NazwaKategorii;"
        cnAdoConnection.Open()
        adShortAdoDataAdapter = New OleDbDataAdapter(sShortSQL, cnAdoConnection)
        adShortAdoDataAdapter.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        adShortAdoDataAdapter.Fill(dShortAdoDataSet, "test")
        Dim tblKatKostTable = dShortAdoDataSet.Tables(0)

        Dim tmpnode As TreeNode
        For Each tblKatKostRow In tblKatKostTable.Rows
            tmpnode = node.Nodes.Add(tblKatKostRow("NazwaKategorii"))
            tmpnode.Tag = tblKatKostRow(0)
        Next
        cnAdoConnection.Close()
        cnAdoConnection.Dispose()
    End Sub

    ''' <summary>
    ''' Stores the target combo box, the optional root filter and the depth flag. It must be called
    ''' before the form is shown, because Load reads IdKosztu.
    ''' </summary>
    Public Sub frmInit(ByVal ctrl As ComboBox, ByVal KosztId As Long, Optional ByVal PokazPoziom As Boolean = False)
        ctl = ctrl
        _PokazPoziom = PokazPoziom
        IdKosztu = KosztId

    End Sub

    Private Sub frmTreeKategorie_Picker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddNodes()


    End Sub

    Private Sub TreeView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        ' The combo box must use the same ids as its value member; the Tag is assigned as is.
        ctl.SelectedValue = TreeView1.SelectedNode.Tag
        If _PokazPoziom Then
            ' Level is zero-based, so a root writes "1" and a grandchild of a root writes "3".
            frm_Kartoteki_Kategorie.PoziomTextBox.Text = TreeView1.SelectedNode.Level + 1
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmTreeKategorie_Picker_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Clicking outside the picker closes it, leaving the combo box unchanged.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
