''' <summary>
''' Maintains a tree of categories, menus and their modifier (Combo) rows through an OLE DB
''' connection, and edits or deletes the row picked from a right-click menu. PopulateTreeView builds
''' the tree from the Category, Menu and Combo tables and stores in each node's Tag a dash-separated
''' type plus three ids, which tvwInfo_MouseDown parses into gCategoryId, gMenuId and gComboId.
''' CMenuClick then enables one of three edit tabs and loads the row for those ids, or deletes it.
''' The save, update and delete routines all key their SQL on the same three fields and rebuild the
''' tree afterward. Most queries share the OleDBCon connection, cmd and sSQL, opening and closing
''' the connection around each statement, so these routines must not overlap on it.
''' </summary>
Public Class frmModifier

    ''' <summary>
    ''' Sibling index of the node last seen under the mouse by tvwInfo_MouseMove; -1 means none yet,
    ''' so the first hovered node always counts as a change.
    ''' </summary>
    Dim oldNodeIndex As Integer = -1
    Private toolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Ids parsed from the Tag of the last right-clicked node. Every load, update, insert and
    ''' delete routine below builds its WHERE clause from these three, with 0 meaning the level does
    ''' not apply, as in a category-level modifier whose gMenuId is 0.
    ''' </summary>
    Dim gCategoryId As Integer
    Dim gMenuId As Integer
    Dim gComboId As Integer
    ''' <summary>
    ''' Mode flags read by btnUpdate_Click: gUpdate sends the modifier tab to UpdateModifier and
    ''' gAddNew sends it to SaveNewModifier. The context menu and btnAdd always set them as an
    ''' opposite pair.
    ''' </summary>
    Dim gUpdate As Boolean = False
    Dim gAddNew As Boolean = False
    ''' <summary>
    ''' Confirmation text, chosen by Language just before each delete prompt.
    ''' </summary>
    Dim sMessage As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Owner drawing is what makes the tab control raise DrawItem, so tabEdit_DrawItem paints
        ' every tab header.
        tabEdit.DrawMode = TabDrawMode.OwnerDrawFixed
        AddHandler tabEdit.DrawItem, AddressOf tabEdit_DrawItem

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "--- Layout and Load Category ---"
    ''' <summary>
    ''' The edit tabs start disabled, and only a context menu action enables the one that matches
    ''' the clicked node, so no save can run before ids have been parsed from a Tag.
    ''' </summary>
    Private Sub frmModifier_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
        LanguageSwitch()
        ' Clear the tree view.
        tvwInfo.Nodes.Clear()
        ' Initialize ToolTip.
        toolTip1 = New ToolTip()
        toolTip1.InitialDelay = 30
        toolTip1.ReshowDelay = 0
        tabCategory.Enabled = False
        tabModifier.Enabled = False
        tabMenu.Enabled = False
    End Sub
    Private Sub init()
        ' Centres the panel in the form and then lifts it a further 20 pixels; for example, a form
        ' 800 wide and a panel 600 wide gives Left 100.
        pModifyer.Left = (Me.Width - pModifyer.Width) / 2
        pModifyer.Top = (Me.Height - pModifyer.Height) / 2 - 20
    End Sub
    ''' <summary>
    ''' The tree is rebuilt on every activation, so changes saved by frmCategory or frmMenu appear
    ''' when this form gains focus again; the filter box gets focus first.
    ''' </summary>
    Private Sub frmModifier_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtECategory.Focus()
        PopulateTreeView()
    End Sub
#End Region

#Region "--- Load Treeview ---"
    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        PopulateTreeView()
    End Sub
    ''' <summary>
    ''' Clears and rebuilds the whole tree from the database using the English-name filter in
    ''' txtECategory, then selects the root. Every save and delete routine calls it, so expansion
    ''' and selection are reset after each change.
    ''' </summary>
    Private Sub PopulateTreeView()
        tvwInfo.Nodes.Clear()
        'Initialize various strings, the first to hold teh current filter setting applied by the user. 
        'Note that by default, if the user doesn't enters anything, the applied filter would be % (a wild card)
        'So that all records would be fetched when running the query to get the categories.
        Dim IMaster As TreeNode
        Dim sEnglishFilter As String = txtECategory.Text
        Dim sCategoryFilter As String
        Dim sSQL As String
        ' An empty filter becomes the wildcard alone. This step must come before the Substring
        ' check below, which would fail on an empty string.
        If Len(sEnglishFilter) = 0 Then
            sEnglishFilter = "%"
        End If
        ' A trailing % is appended so the filter matches as a prefix: typing Chi gives English
        ' LIKE 'Chi%'. Single quotes are doubled so the text stays inside the SQL literal.
        If sEnglishFilter.Substring(sEnglishFilter.Length - 1, 1) <> "%" Then
            sEnglishFilter = sEnglishFilter & "%"
        End If
        sCategoryFilter = " English LIKE '" & sEnglishFilter.Replace("'", "''") & "' "
        sSQL = "SELECT * FROM Category "
        ' Only rows with CategoryListID above zero are listed, and they are sorted by English
        ' name.
        sSQL = sSQL & " WHERE CategoryListID >0 and (" & sCategoryFilter & ")"
        sSQL = sSQL & " ORDER BY English"
        IMaster = New TreeNode
        Try
            IMaster.ImageIndex = 0
            IMaster.SelectedImageIndex = 0
            IMaster.Text = "Categories"
            ' Every node's Tag has the form type-categoryId-menuId-comboId. Type 1 is this root, 2
            ' a category, 3 and 5 a category's Modifiers and Menus folders, 4 a category modifier,
            ' 6 a menu, 7 a menu's Modifiers folder and 8 a menu modifier.
            IMaster.Tag = "1-0-0-0"
            tvwInfo.Nodes.Add(IMaster)
        Catch ex As Exception
            ' Without the root node nothing can be attached, so the application is ended with End
            ' after the message.
            MsgBox("Cannot create initial node:" + ex.ToString)
            End
        End Try
        LoadCategory(sSQL, IMaster)
        '--- Expand all items in the tree. 
        IMaster.Expand()
        tvwInfo.SelectedNode = tvwInfo.Nodes(0)
    End Sub
    ''' <summary>
    ''' Runs sSQL on the shared connection and adds one type-2 node per category under oParent. Each
    ''' category node then receives its category-level modifiers, followed by its menus.
    ''' </summary>
    Private Sub LoadCategory(ByVal sSQL As String, ByVal oParent As TreeNode)
        Dim daCategory As OleDb.OleDbDataAdapter
        '--- As the caller function is going to fill the provided object
        '--- With categories then we will call simply the select statement.
        Dim IMaster As TreeNode
        daCategory = New OleDb.OleDbDataAdapter
        Dim ds As DataTable
        ds = New DataTable
        Try
            '--- First open the connection.
            OleDBCon.Open()
            '--- Create the command.
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            daCategory.SelectCommand = cmd
            '--- load the results into the dataadapter. Do not care of disconnected architecture.
            daCategory.Fill(ds)
            OleDBCon.Close()
        Catch ex As Exception
            MsgBox("Error on loading categories." + ex.ToString)
            OleDBCon.Close()
            Exit Sub
        End Try
        '--- Loop the recordset and load each category.
        Dim ii As Integer = 0
        ' With no matching categories, the root stays without children.
        If ds.Rows.Count > 0 Then
            '--- Categories were fetched.
            For ii = 0 To ds.Rows.Count - 1
                ' A failure on one category is reported and the loop moves on to the next, so one
                ' bad row does not stop the rest of the tree from loading.
                Try
                    IMaster = New TreeNode
                    IMaster.Text = ds.Rows(ii).Item("ENGLISH")
                    ' For example, categoryId 3 gives the Tag 2-3-0-0.
                    IMaster.Tag = "2-" & ds.Rows(ii).Item("categoryId") & "-0-0"
                    IMaster.ImageIndex = 0
                    IMaster.SelectedImageIndex = 0
                    oParent.Nodes.Add(IMaster)
                    '--- Let's load the children of our category.
                    LoadCategoryCombo(ds.Rows(ii).Item("categoryId"), IMaster)
                    LoadMenu(ds.Rows(ii).Item("categoryId"), IMaster)
                Catch ex As Exception
                    MsgBox("Unable to enumerate category :" + ex.ToString)
                    'Error on loading categories on the tree.
                End Try
            Next

        End If
    End Sub
    ''' <summary>
    ''' Adds a Menus folder (type 5) under the category node, with one type-6 node for each menu
    ''' whose menuListID is above zero. Each menu node receives its own modifiers from
    ''' LoadMenuCombo. The folder is attached only when at least one menu row exists.
    ''' </summary>
    Private Sub LoadMenu(ByVal iCategoryID As Integer, ByVal oParent As TreeNode)
        Dim sSQL As String
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim IMaster As TreeNode
        Dim IChild As TreeNode
        sSQL = "SELECT * FROM Menu "
        sSQL = sSQL & " WHERE CategoryID=" & iCategoryID & " AND menuListID > 0"
        sSQL = sSQL & " ORDER BY English"
        Dim OleDBCon As System.Data.OleDb.OleDbConnection
        OleDBCon = New System.Data.OleDb.OleDbConnection
        ' This routine opens its own connection from con instead of using the shared OleDBCon. Its
        ' reader stays open while LoadMenuCombo opens and closes OleDBCon for every menu row.
        OleDBCon = New System.Data.OleDb.OleDbConnection(con)
        cmd = New System.Data.OleDb.OleDbCommand(sSQL, OleDBCon)
        '--- Construct a datareader here.
        Dim drm As System.Data.OleDb.OleDbDataReader
        Try
            '--- First open the connection.
            OleDBCon.Open()
            '--- Create the datareader.
            drm = cmd.ExecuteReader
        Catch ex As Exception
            MsgBox("Error on loading menus." + ex.ToString)
            OleDBCon.Close()
            Exit Sub
        End Try
        IMaster = New TreeNode
        ' The first Read decides whether the folder is needed. That first row becomes the first
        ' child here, and the loop below continues from the second row, so no row is skipped or
        ' added twice.
        If drm.Read Then
            IMaster.Text = "Menus"
            IMaster.Tag = "5-" & iCategoryID & "-0-0"
            IMaster.ImageIndex = 2
            IMaster.SelectedImageIndex = 2
            oParent.Nodes.Add(IMaster)
            ' From this point oParent refers to the new folder, so the loop's children go under
            ' the folder instead of under the category.
            oParent = IMaster
            IChild = New TreeNode
            IChild.Text = drm.Item("ENGLISH")
            ' For example, category 3 and menu 5 give the Tag 6-3-5-0.
            IChild.Tag = "6-" & iCategoryID & "-" & drm.Item("menuID") & "-0"
            IChild.ImageIndex = 2
            IChild.SelectedImageIndex = 2
            oParent.Nodes.Add(IChild)
            LoadMenuCombo(iCategoryID, drm.Item("menuId"), IChild)
        End If
        Try
            ' The remaining menu rows are added under the same folder, each followed by its own
            ' modifiers.
            Do While drm.Read
                IChild = New TreeNode
                IChild.Text = drm.Item("ENGLISH")
                IChild.Tag = "6-" & iCategoryID & "-" & drm.Item("menuID") & "-0"
                IChild.ImageIndex = 2
                IChild.SelectedImageIndex = 2
                oParent.Nodes.Add(IChild)
                LoadMenuCombo(iCategoryID, drm.Item("menuId"), IChild)
            Loop
        Catch ex As Exception
            MsgBox("Unable to enumerate menus :" + ex.ToString)
        End Try
        ' --- done with the OleDBCon.
        OleDBCon.Close()
        If Not IMaster Is Nothing Then
            IMaster.ExpandAll()
        End If
    End Sub
    ''' <summary>
    ''' Adds a Modifiers folder (type 3) and one type-4 node for each Combo row of the category
    ''' whose menuId is 0. That zero menuId is how category-level modifiers are told apart from
    ''' menu-level ones.
    ''' </summary>
    Private Sub LoadCategoryCombo(ByVal iCategoryID As Integer, ByVal oParent As TreeNode)
        Dim IMaster As TreeNode
        Dim IChild As TreeNode
        Dim drc As OleDb.OleDbDataReader
        Dim sSQL As String
        sSQL = "SELECT * FROM Combo "
        sSQL = sSQL & " WHERE CategoryID=" & iCategoryID & " and menuId = 0"
        sSQL = sSQL & " ORDER BY English"
        ' Uses the shared connection, which LoadCategory has already closed before calling. It is
        ' closed again below before the next category is processed.
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Try
            OleDBCon.Open()
            drc = cmd.ExecuteReader
        Catch ex As Exception
            MsgBox("Error on loading menus." + ex.ToString)
            OleDBCon.Close()
            Exit Sub
        End Try

        IMaster = New TreeNode
        ' Follows the same first-row pattern as LoadMenu: the folder is attached only if the
        ' reader returns a row.
        If drc.Read Then
            IMaster.Text = "Modifiers"
            IMaster.Tag = "3-" & iCategoryID & "-0-0"
            IMaster.ImageIndex = 2
            IMaster.SelectedImageIndex = 2
            oParent.Nodes.Add(IMaster)
            oParent = IMaster
            IChild = New TreeNode
            IChild.Text = drc.Item("ENGLISH")
            ' The menu slot is fixed at 0. For example, category 3 and combo 7 give the Tag
            ' 4-3-0-7, so a later edit or delete matches the row whose menuId is 0.
            IChild.Tag = "4-" & iCategoryID & "-0-" & drc.Item("comboID")
            IChild.ImageIndex = 2
            IChild.SelectedImageIndex = 2
            oParent.Nodes.Add(IChild)
        End If
        Try
            Do While drc.Read
                IChild = New TreeNode
                IChild.Text = drc.Item("ENGLISH")
                IChild.Tag = "4-" & iCategoryID & "-0-" & drc.Item("comboID")
                IChild.ImageIndex = 2
                IChild.SelectedImageIndex = 2
                oParent.Nodes.Add(IChild)
            Loop
        Catch ex As Exception
            MsgBox("Unable to enumerate combos :" + ex.ToString)
        End Try
        OleDBCon.Close()
        If Not IMaster Is Nothing Then
            IMaster.Expand()
        End If
    End Sub
    ''' <summary>
    ''' Adds a Modifiers folder (type 7) and type-8 nodes for the Combo rows of one menu in a
    ''' category. It opens and closes the shared OleDBCon, which is why LoadMenu reads its menus
    ''' over a separate connection.
    ''' </summary>
    Private Sub LoadMenuCombo(ByVal iCategoryID As Integer, ByVal iMenuID As Integer, ByVal oParent As TreeNode)
        Dim IMaster As TreeNode
        Dim IChild As TreeNode
        Dim drc As OleDb.OleDbDataReader
        Dim sSQL As String
        sSQL = "SELECT * FROM Combo "
        ' Rows are matched on both the category and the menu, so a menu id is only meaningful
        ' together with its category id.
        sSQL = sSQL & " WHERE CategoryID=" & iCategoryID & "and menuId=" & iMenuID
        sSQL = sSQL & " ORDER BY English"
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        Try
            OleDBCon.Open()
            drc = cmd.ExecuteReader
        Catch ex As Exception
            MsgBox("Error on loading menus." + ex.ToString)
            OleDBCon.Close()
            Exit Sub
        End Try

        IMaster = New TreeNode
        If drc.Read Then
            IMaster.Text = "Modifiers"
            IMaster.Tag = "7-" & iCategoryID & "-" & iMenuID & "-0"
            IMaster.ImageIndex = 2
            IMaster.SelectedImageIndex = 2
            oParent.Nodes.Add(IMaster)
            oParent = IMaster
            IChild = New TreeNode
            IChild.Text = drc.Item("ENGLISH")
            ' For example, category 3, menu 5 and combo 12 give the Tag 8-3-5-12.
            IChild.Tag = "8-" & iCategoryID & "-" & iMenuID & "-" & drc.Item("comboID")
            IChild.ImageIndex = 2
            IChild.SelectedImageIndex = 2
            oParent.Nodes.Add(IChild)
        End If
        Try
            Do While drc.Read
                IChild = New TreeNode
                IChild.Text = drc.Item("ENGLISH")
                IChild.Tag = "8-" & iCategoryID & "-" & iMenuID & "-" & drc.Item("comboID")
                IChild.ImageIndex = 2
                IChild.SelectedImageIndex = 2
                oParent.Nodes.Add(IChild)
            Loop
        Catch ex As Exception
            MsgBox("Unable to enumerate combos :" + ex.ToString)
        End Try
        OleDBCon.Close()
        If Not IMaster Is Nothing Then
            IMaster.Expand()
        End If
    End Sub
    ''' <summary>
    ''' On any button, the previously selected node's colour is reset. On the right button, the node
    ''' under the cursor becomes selected and red, its Tag is parsed into the three g ids, and a
    ''' context menu with the actions valid for that node type is built and shown.
    ''' </summary>
    Private Sub tvwInfo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwInfo.MouseDown
        If Not tvwInfo.SelectedNode Is Nothing Then
            tvwInfo.SelectedNode.ForeColor = Color.Black
        End If
        tvwInfo.Refresh()
        If e.Button = MouseButtons.Right Then
            tvwInfo.SelectedNode = tvwInfo.GetNodeAt(e.X, e.Y)
            If Not tvwInfo.SelectedNode Is Nothing Then
                tvwInfo.SelectedNode.ForeColor = Color.Red
            End If
            Dim targetPoint As Point = New Point(e.X, e.Y)
            Dim targetNode As TreeNode = tvwInfo.GetNodeAt(targetPoint)
            ' Right-clicking empty space shows no menu and leaves the g ids unchanged.
            If targetNode Is Nothing Then Exit Sub
            Dim screenPoint As Point = tvwInfo.PointToScreen(targetPoint)
            ' The point is converted from tree-client to screen to form-client coordinates,
            ' because ContextMenu1.Show is given the form as its control.
            Dim clientPoint As Point = Me.PointToClient(screenPoint)
            ContextMenu1.MenuItems.Clear()
            Dim sTag, sObject As String
            Dim stTagData() As String = New String(4) {}
            sTag = targetNode.Tag
            ' For example, the Tag 8-3-5-12 splits into sObject 8, gCategoryId 3, gMenuId 5 and
            ' gComboId 12. Every Tag built in this form has four parts, so indexes 1 to 3 exist
            ' for any tree node.
            stTagData = sTag.Split("-"c)
            sObject = stTagData(0)
            gCategoryId = CInt(stTagData(1))
            gMenuId = CInt(stTagData(2))
            gComboId = CInt(stTagData(3))
            ' The Chinese and English branches add their captions in the same order, and
            ' CMenuClick accepts each English caption together with its Chinese counterpart. A new
            ' action therefore needs a caption in both branches and in CMenuClick. sObject is a
            ' string and is matched against the integer cases through VB's implicit conversion.
            If Language = "Chinese" Then
                Select Case sObject
                    Case 1
                        AddContextMenu("建立类别")
                        ' Separator items are added disabled so that they cannot be clicked.
                        AddContextMenu("--------------------------", False)
                        AddContextMenu("展开类别")
                    Case 2
                        AddContextMenu("建立类别")
                        AddContextMenu("修改类别")
                        ' Delete is offered only when the node has no child nodes, that is, when
                        ' the category showed neither a Modifiers folder nor a Menus folder.
                        If targetNode.LastNode Is Nothing Then
                            AddContextMenu("删除类别")
                        End If
                        AddContextMenu("------------------------------------", False)
                        AddContextMenu("建立副类别")
                        AddContextMenu("------------------------------------", False)
                        AddContextMenu("建立菜单")

                    Case 3
                        AddContextMenu("建立副类别")
                    Case 4
                        AddContextMenu("建立副类别")
                        AddContextMenu("修改副类别")
                        AddContextMenu("删除副类别")
                    Case 5
                        AddContextMenu("建立菜单")
                    Case 6
                        AddContextMenu("建立菜单")
                        AddContextMenu("修改菜单")
                        ' A menu can be deleted only when no Modifiers folder was added under it.
                        If targetNode.LastNode Is Nothing Then
                            AddContextMenu("删除菜单")
                        End If
                        AddContextMenu("------------------------------------", False)
                        AddContextMenu("建立副菜单")
                    Case 7
                        AddContextMenu("建立副菜单")
                    Case 8
                        AddContextMenu("建立副菜单")
                        AddContextMenu("修改副菜单")
                        AddContextMenu("删除副菜单")
                End Select
            Else
                Select Case sObject
                    Case 1
                        AddContextMenu("Create New Category")
                        AddContextMenu("--------------------------", False)
                        AddContextMenu("Expand All Categories")
                    Case 2
                        AddContextMenu("Create New Category")
                        AddContextMenu("Edit Category")
                        If targetNode.LastNode Is Nothing Then
                            AddContextMenu("Delete Category")
                        End If
                        AddContextMenu("------------------------------------", False)
                        AddContextMenu("Create New Category Modifier")
                        AddContextMenu("------------------------------------", False)
                        AddContextMenu("Create New Menu")
                    Case 3
                        AddContextMenu("Create New Category Modifier")
                    Case 4
                        AddContextMenu("Create New Category Modifier")
                        AddContextMenu("Edit Category Modifier")
                        AddContextMenu("Delete Category Modifier")
                    Case 5
                        AddContextMenu("Create New Menu")
                    Case 6
                        AddContextMenu("Create New Menu")
                        AddContextMenu("Edit Menu")
                        If targetNode.LastNode Is Nothing Then
                            AddContextMenu("Delete Menu")
                        End If
                        AddContextMenu("------------------------------------", False)
                        AddContextMenu("Create New Menu Modifier")
                    Case 7
                        AddContextMenu("Create New Menu Modifier")
                    Case 8
                        AddContextMenu("Create New Menu Modifier")
                        AddContextMenu("Edit Menu Modifier")
                        AddContextMenu("Delete Menu Modifier")
                End Select
            End If
            ContextMenu1.Show(Me, clientPoint)
        End If
    End Sub
    ''' <summary>
    ''' Each call creates a fresh MenuItem wired to CMenuClick. Items are discarded when MouseDown
    ''' or tvwInfo_Click clears ContextMenu1, so the chosen action is identified later only by its
    ''' caption.
    ''' </summary>
    Private Sub AddContextMenu(ByVal Caption As String, Optional ByVal IsEnabled As Boolean = True)
        Dim NewMenuItem As New MenuItem
        NewMenuItem.Text = Caption
        NewMenuItem.Enabled = IsEnabled
        ContextMenu1.MenuItems.Add(NewMenuItem)
        AddHandler NewMenuItem.Click, AddressOf CMenuClick
    End Sub
    ''' <summary>
    ''' Dispatches on the clicked item's caption, using the g ids parsed in tvwInfo_MouseDown. Edit
    ''' actions enable only one tab and load the row, and delete actions ask for confirmation before
    ''' removing the row. The create category and create menu actions replace this form with another
    ''' form held in cur.
    ''' </summary>
    Private Sub CMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mi As MenuItem
        mi = CType(sender, MenuItem)
        ' All edit areas are cleared before every action except deleting a menu modifier, whose
        ' branch clears the modifier area itself once the row is gone.
        If Trim(mi.Text) <> "Delete Menu Modifier" And Trim(mi.Text) <> "删除副菜单" Then
            clearAllItems()
        End If
        Select Case (mi.Text)
            Case "Create New Category", "建立类别"
                ' This form is released and frmCategory is shown in its place through the shared
                ' cur reference.
                Me.Dispose()
                Me.Close()
                cur = New frmCategory
                cur.Show()
            Case "Expand All Categories", "展开类别"
                tvwInfo.ExpandAll()
                tvwInfo.SelectedNode = tvwInfo.Nodes(0)
                tvwInfo.Nodes(0).ForeColor = Color.Blue
            Case "Edit Category", "修改类别"
                tabCategory.Enabled = True
                tabModifier.Enabled = False
                tabMenu.Enabled = False
                tabEdit.SelectedTab = tabCategory
                LoadEditedCategory()
            Case "Delete Category", "删除类别"
                If Language = "Chinese" Then
                    sMessage = "你肯定要删除此类别吗?"
                Else
                    sMessage = "Are you sure to delete this Category?"
                End If
                If MessageBox.Show(sMessage, "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    DelCategory()
                End If
            ' Create mode for a category modifier: gAddNew routes btnUpdate to SaveNewModifier
            ' with the clicked node's ids. From a type 2, 3 or 4 node gMenuId is 0, so the new row
            ' is a category-level modifier.
            Case "Create New Category Modifier", "建立副类别"
                EnableModifierInput()
                tabCategory.Enabled = False
                tabModifier.Enabled = True
                tabMenu.Enabled = False
                tabEdit.SelectedTab = tabModifier
                gAddNew = True
                gUpdate = False
                btnAdd.Enabled = False
                btnUpdate.Enabled = True
            ' Edit mode: gUpdate routes btnUpdate to UpdateModifier, which writes back to the row
            ' identified by the three ids used for loading here.
            Case "Edit Category Modifier", "修改副类别"
                tabCategory.Enabled = False
                tabModifier.Enabled = True
                tabMenu.Enabled = False
                tabEdit.SelectedTab = tabModifier
                EnableModifierInput()
                gUpdate = True
                gAddNew = False
                btnAdd.Enabled = False
                btnUpdate.Enabled = True
                LoadEditedModifier()
            Case "Delete Category Modifier", "删除副类别"
                If Language = "Chinese" Then
                    sMessage = "你肯定要删除此副类别吗?"
                Else
                    sMessage = "Are you sure to delete it?"
                End If
                If MessageBox.Show(sMessage, "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    DelCategoryModifier()
                End If
            Case "Create New Menu", "建立菜单"
                Me.Dispose()
                Me.Close()
                cur = New frmMenu
                cur.Show()
            ' Only the menu tab is enabled and brought forward, then filled from the Menu row for
            ' gCategoryId and gMenuId.
            Case "Edit Menu", "修改菜单"
                tabCategory.Enabled = False
                tabModifier.Enabled = False
                tabMenu.Enabled = True
                tabEdit.SelectedTab = tabMenu
                LoadEditedMenu()
                tabMenu.BringToFront()
            Case "Delete Menu", "删除菜单"
                If Language = "Chinese" Then
                    sMessage = "你肯定要删除此菜单吗?"
                Else
                    sMessage = "Are you sure to delete it?"
                End If
                If MessageBox.Show(sMessage, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    DelMenu()
                End If
            ' From a type 6, 7 or 8 node gMenuId carries the menu id, so the inserted row is later
            ' listed under that menu by LoadMenuCombo.
            Case "Create New Menu Modifier", "建立副菜单"
                tabCategory.Enabled = False
                tabModifier.Enabled = True
                tabMenu.Enabled = False
                tabEdit.SelectedTab = tabModifier
                gAddNew = True
                gUpdate = False
                btnAdd.Enabled = False
                btnUpdate.Enabled = True
                EnableModifierInput()
            Case "Edit Menu Modifier", "修改副菜单"
                tabCategory.Enabled = False
                tabModifier.Enabled = True
                tabMenu.Enabled = False
                tabEdit.SelectedTab = tabModifier
                gUpdate = True
                gAddNew = False
                btnAdd.Enabled = False
                btnUpdate.Enabled = True
                EnableModifierInput()
                LoadEditedModifier()
            Case "Delete Menu Modifier", "删除副菜单"
                If Language = "Chinese" Then
                    sMessage = "你肯定要删除此副菜单吗?"
                Else
                    sMessage = "Are you sure to delete it?"
                End If
                If MessageBox.Show(sMessage, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' After the delete, the modifier area is emptied and locked, since the row it
                    ' showed no longer exists.
                    DelMenuModifier()
                    ClearModifierItems()
                    DisableModifierInput()
                End If
        End Select
        mi = Nothing
    End Sub
    ''' <summary>
    ''' Hides the tooltip when the pointer moves onto a node whose sibling index differs from the
    ''' last one. Because Index is a position among siblings, nodes at the same position under
    ''' different parents count as the same node here.
    ''' </summary>
    Private Sub tvwInfo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwInfo.MouseMove
        ' Find which object currently is under the mouse.
        Dim node As TreeNode = tvwInfo.GetNodeAt(e.X, e.Y)
        ' If we are over an object, see if it is different
        ' from the one we already know about.
        If Not node Is Nothing Then
            ' Get this node's index.
            Dim node_index As Integer = node.Index
            If node_index <> oldNodeIndex Then
                ' The index changed. Save the new index.
                oldNodeIndex = node_index
                ' If toolTip1 is currently active, hide it.
                If Not toolTip1 Is Nothing And toolTip1.Active Then
                    toolTip1.Active = False
                End If
            End If
            ' Else This node is already the one we are processing.
        End If
    End Sub
    ''' <summary>
    ''' Counts the node itself plus each ancestor. Nothing gives 0, the root gives 1, a category
    ''' gives 2 and a category's Modifiers folder gives 3.
    ''' </summary>
    Public Function NodeLevel(ByVal node As TreeNode) As Integer
        Dim level As Integer
        level = 0
        Do While Not node Is Nothing
            node = node.Parent
            level = level + 1
        Loop
        Return level
    End Function
    Private Sub tvwInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvwInfo.Click
        ' Cursor.Position is in screen coordinates, so it is converted to the tree's client area
        ' before the hit test. The context menu items are dropped so that a stale menu is not
        ' reused.
        tvwInfo.SelectedNode = tvwInfo.GetNodeAt(tvwInfo.PointToClient(Cursor.Position))
        ContextMenu1.MenuItems.Clear()
    End Sub
#End Region


#Region "--- Load Edited Area ---"
    ''' <summary>
    ''' Fills the category tab with the English and Chinese names of row gCategoryId. If no row
    ''' matches, the boxes keep the empty text set by CMenuClick.
    ''' </summary>
    Private Sub LoadEditedCategory()
        sSQL = "SELECT English, Chinese FROM Category WHERE CategoryId=" & gCategoryId
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            Dim dr As OleDb.OleDbDataReader
            dr = cmd.ExecuteReader
            If dr.Read() Then
                txtCategoryEnglish.Text = dr("English")
                txtCategoryChinese.Text = dr("Chinese")
                txtCategoryEnglish.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("ChkDuplicate " & ex.Message, "Data base error")
        End Try
        OleDBCon.Close()
    End Sub

#End Region

#Region "--- Category ---"
    ''' <summary>
    ''' Saves the category tab back to row gCategoryId, then rebuilds the tree and clears and
    ''' disables the tab.
    ''' </summary>
    Private Sub btnCategorySave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategorySave.Click
        ' Apostrophes are removed before validation and before the names are quoted into the
        ' UPDATE, so neither name can end the SQL literal early.
        txtCategoryEnglish.Text = txtCategoryEnglish.Text.Replace("'", "")
        txtCategoryChinese.Text = txtCategoryChinese.Text.Replace("'", "")
        If Not ValidateCategory() Then Exit Sub
        Try
            sSQL = "UPDATE Category SET English='" & Trim(txtCategoryEnglish.Text) & "',Chinese='" & Trim(txtCategoryChinese.Text) & "'"
            sSQL = sSQL & " WHERE CategoryId=" & gCategoryId
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
            OleDBCon.Close()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Me.Text)
        End Try
        ' The tree is rebuilt even when the update failed, so it shows whatever the database now
        ' holds.
        PopulateTreeView()
        clearCategoryItems()
        tabCategory.Enabled = False
    End Sub
    Private Sub clearCategoryItems()
        txtCategoryEnglish.Text = ""
        txtCategoryChinese.Text = ""
    End Sub
    ''' <summary>
    ''' The English name is required after trimming. A blank Chinese name is filled with the English
    ''' one, so both columns are written with text.
    ''' </summary>
    Function ValidateCategory() As Boolean
        If Trim(txtCategoryEnglish.Text) = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("请输入英文类别", "输入无效", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Please Input English Category", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            txtCategoryEnglish.Focus()
            Return False
        End If
        If Trim(txtCategoryChinese.Text) = "" Then
            txtCategoryChinese.Text = txtCategoryEnglish.Text
        End If
        Return True
    End Function
    Private Sub btnCategoryCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategoryCancel.Click
        clearCategoryItems()
        tabCategory.Enabled = False
    End Sub
    ''' <summary>
    ''' Deletes the Category row for gCategoryId; the context menu offers this only for categories
    ''' with no child nodes in the tree. The connection is closed in Finally and the tree is rebuilt
    ''' in either outcome.
    ''' </summary>
    Private Sub DelCategory()
        sSQL = "Delete FROM Category WHERE CategoryId=" & gCategoryId
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Data base error: ")
        Finally
            OleDBCon.Close()
        End Try
        PopulateTreeView()
    End Sub
    ''' <summary>
    ''' Deletes one Menu row matched on both category and menu id, the same pair that identifies a
    ''' menu throughout this form.
    ''' </summary>
    Private Sub DelMenu()
        sSQL = "Delete FROM Menu WHERE CategoryId=" & gCategoryId & " and menuID=" & gMenuId
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Data base error: ")
        Finally
            OleDBCon.Close()
        End Try
        PopulateTreeView()
    End Sub
    ''' <summary>
    ''' Removes the single Combo row of the clicked type-8 node and rebuilds the tree.
    ''' </summary>
    Private Sub DelMenuModifier()
        sSQL = "Delete FROM Combo WHERE CategoryId=" & gCategoryId & " and menuID=" & gMenuId & " and comboID=" & gComboId
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Data base error: ")
        Finally
            OleDBCon.Close()
        End Try
        PopulateTreeView()
    End Sub
    Private Sub DelCategoryModifier()
        ' Matches all three ids. For a category modifier gMenuId is 0, so this routine and
        ' DelMenuModifier build the same statement and differ only in which node supplied the ids.
        sSQL = "Delete FROM Combo WHERE CategoryId=" & gCategoryId & " and menuID=" & gMenuId & " and comboID=" & gComboId
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Data base error: ")
        Finally
            OleDBCon.Close()
        End Try
        PopulateTreeView()
    End Sub

#End Region

#Region "--- Menu ---"
    ''' <summary>
    ''' Fills the menu tab from the Menu row for gCategoryId and gMenuId: names, code, the three
    ''' size flags with their eat-in and take-out prices, the tax flag and the printer flags.
    ''' </summary>
    Private Sub LoadEditedMenu()
        sSQL = "SELECT * FROM Menu WHERE CategoryId=" & gCategoryId & " and menuID=" & gMenuId
        Try
            Dim dr As OleDb.OleDbDataReader
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dr = cmd.ExecuteReader()
            If dr.Read() Then
                txtMenuEnglish.Text = dr("English")
                txtMenuChinese.Text = dr("Chinese")
                ' Appending an empty string turns a null Code into empty text under VB's
                ' concatenation rules.
                txtCode.Text = dr("Code") & ""

                ' Each size box is set before its prices, because Size_CheckedChanged blanks the
                ' price boxes of unchecked sizes whenever any size box changes.
                chkSmall.Checked = CBool(dr("SmallSize"))
                ' Prices are shown with two decimals, so 3.5 becomes 3.50.
                txtSInPrice.Text = String.Format("{0:f2}", dr("SmallInPrice"))
                txtSOutPrice.Text = String.Format("{0:f2}", dr("SmallOutPrice"))

                chkRegular.Checked = CBool(dr("RegularSize"))
                txtRInPrice.Text = String.Format("{0:f2}", dr("RegularInPrice"))
                txtROutPrice.Text = String.Format("{0:f2}", dr("RegularOutPrice"))

                chkLarge.Checked = CBool(dr("LargeSize"))
                txtLInPrice.Text = String.Format("{0:f2}", dr("LargeInPrice"))
                txtLOutPrice.Text = String.Format("{0:f2}", dr("LargeOutPrice"))

                ' Tax is stored as text, and only a value that reads Y after leading spaces are
                ' trimmed ticks the box. The printer columns below are read through CBool instead.
                If LTrim(dr("Tax") & "") = "Y" Then
                    ChkTax.Checked = True
                Else
                    ChkTax.Checked = False
                End If
                If CBool(dr("LPReceipt")) = True Then
                    chkReceipt.Checked = True
                Else
                    chkReceipt.Checked = False
                End If
                If CBool(dr("LPfryer")) = True Then
                    chkFryer.Checked = True
                Else
                    chkFryer.Checked = False
                End If
                If CBool(dr("LPChef")) = True Then
                    chkChef.Checked = True
                Else
                    chkChef.Checked = False
                End If
                If CBool(dr("LPPackage")) = True Then
                    chkPackage.Checked = True
                Else
                    chkPackage.Checked = False
                End If
                If CBool(dr("LPSushi")) = True Then
                    chkSushi.Checked = True
                Else
                    chkSushi.Checked = False
                End If
                If CBool(dr("LPWine")) = True Then
                    chkWine.Checked = True
                Else
                    chkWine.Checked = False
                End If
                If CBool(dr("LPT7")) = True Then
                    chkPRT7.Checked = True
                Else
                    chkPRT7.Checked = False
                End If
                If CBool(dr("LPT8")) = True Then
                    chkPRT8.Checked = True
                Else
                    chkPRT8.Checked = False
                End If
                If CBool(dr("LPT9")) = True Then
                    chkPRT9.Checked = True
                Else
                    chkPRT9.Checked = False
                End If
                If CBool(dr("LPT10")) = True Then
                    chkPRT10.Checked = True
                Else
                    chkPRT10.Checked = False
                End If
                txtMenuEnglish.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("ChkDuplicate " & ex.Message, "Data base error")
        End Try
        OleDBCon.Close()
    End Sub
    ''' <summary>
    ''' Strips apostrophes, validates, writes the menu row and rebuilds the tree. Validation may
    ''' first fill in a blank Chinese name and blank take-out prices.
    ''' </summary>
    Private Sub btnMenuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuSave.Click
        txtMenuEnglish.Text = txtMenuEnglish.Text.Replace("'", "")
        txtMenuChinese.Text = txtMenuChinese.Text.Replace("'", "")
        If Not ValidateMenu() Then Exit Sub
        UpdateMenu()
        ClearMenuItems()
        PopulateTreeView()
    End Sub
    ''' <summary>
    ''' Writes every field of the menu tab to the Menu row for gCategoryId and gMenuId. A blank
    ''' English name exits without writing anything.
    ''' </summary>
    Public Sub UpdateMenu()
        Dim intChkSmall, intChkRegular, intChkLarge As Integer
        If Trim(txtMenuEnglish.Text) = "" Then Exit Sub
        ' -- Convert Trues to 1 and Falses to 0
        If chkSmall.Checked = True Then
            intChkSmall = 1
        Else
            intChkSmall = 0
        End If
        If chkRegular.Checked = True Then
            intChkRegular = 1
        Else
            intChkRegular = 0
        End If
        If chkLarge.Checked = True Then
            intChkLarge = 1
        Else
            intChkLarge = 0
        End If
        Try
            txtMenuEnglish.Text = txtMenuEnglish.Text.Replace("'", "")
            txtMenuChinese.Text = txtMenuChinese.Text.Replace("'", "")
            ' Code may keep apostrophes, which are doubled here; the name fields already had
            ' theirs removed.
            sSQL = "UPDATE Menu SET Code='" & txtCode.Text.Replace("'", "''") & "',English='" & txtMenuEnglish.Text & "',Chinese='" & txtMenuChinese.Text & "',SmallSize=" & intChkSmall & ",RegularSize=" & intChkRegular & ",LargeSize=" & intChkLarge & ","
            ' Val reads the leading number of the text and gives 0 for empty text. For example,
            ' 12.5 stays 12.5, 12.5abc gives 12.5, and the emptied price box of an unchecked size
            ' gives 0.
            sSQL = sSQL & "SmallInPrice=" & Val(txtSInPrice.Text) & ", RegularInPrice=" & Val(txtRInPrice.Text) & ", LargeInPrice=" & Val(txtLInPrice.Text) & ","
            sSQL = sSQL & "SmallOutPrice=" & Val(txtSOutPrice.Text) & ", RegularOutPrice=" & Val(txtROutPrice.Text) & ", LargeOutPrice=" & Val(txtLOutPrice.Text) & ","
            ' Tax goes through YNValue into a quoted text value, which matches how LoadEditedMenu
            ' reads it back. The printer flags go through bValue and are written unquoted.
            sSQL = sSQL & "Tax='" & YNValue(ChkTax.Checked) & "',LPReceipt=" & bValue(chkReceipt.Checked) & ",LPfryer=" & bValue(chkFryer.Checked) & ",LPChef=" & bValue(chkChef.Checked) & ",LPPackage=" & bValue(chkPackage.Checked) & ",LPSushi=" & bValue(chkSushi.Checked) & ",LPWine=" & bValue(chkWine.Checked) & ",LPT7=" & bValue(chkPRT7.Checked) & ",LPT8=" & bValue(chkPRT8.Checked) & ",LPT9=" & bValue(chkPRT9.Checked) & ""
            sSQL = sSQL & ",LPT10=" & bValue(chkPRT10.Checked)
            sSQL = sSQL & " WHERE CategoryId=" & gCategoryId & " AND MenuId=" & gMenuId

            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        End Try
        OleDBCon.Close()
    End Sub
    ''' <summary>
    ''' Requires an English name and at least one size. A blank Chinese name is filled from the
    ''' English one, and a blank take-out price from its eat-in price: eat-in 4.00 with an empty
    ''' take-out price saves 4.00 for both.
    ''' </summary>
    Function ValidateMenu() As Boolean
        If txtMenuEnglish.Text = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("请输入英文菜单", "输入无效", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Please Input English Menu", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            txtMenuEnglish.Focus()
            Return False
        End If
        If chkSmall.Checked = False And chkRegular.Checked = False And chkLarge.Checked = False Then
            If Language = "Chinese" Then
                MessageBox.Show("请选择规格", "输入无效", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Please Select the size", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return False
        End If
        If Trim(txtMenuChinese.Text) = "" Then
            txtMenuChinese.Text = txtMenuEnglish.Text
        End If
        'Populate Price if null
        If Trim(txtSOutPrice.Text) = "" Then
            txtSOutPrice.Text = txtSInPrice.Text
        End If
        If Trim(txtROutPrice.Text) = "" Then
            txtROutPrice.Text = txtRInPrice.Text
        End If
        If Trim(txtLOutPrice.Text) = "" Then
            txtLOutPrice.Text = txtLInPrice.Text
        End If
        Return True
    End Function

    ''' <summary>
    ''' Discards the edits and disables the menu tab without touching the database.
    ''' </summary>
    Private Sub btnMenuCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuCancel.Click
        ClearMenuItems()
        tabMenu.Enabled = False
    End Sub
    Private Sub ClearMenuItems()
        txtCode.Text = ""
        txtMenuEnglish.Text = ""
        txtMenuChinese.Text = ""
        txtSInPrice.Text = ""
        txtRInPrice.Text = ""
        txtLInPrice.Text = ""
        txtSOutPrice.Text = ""
        txtROutPrice.Text = ""
        txtLOutPrice.Text = ""
        chkSmall.Checked = False
        chkRegular.Checked = False
        chkLarge.Checked = False
        ChkTax.Checked = False
        chkReceipt.Checked = False
        chkFryer.Checked = False
        chkChef.Checked = False
        chkPackage.Checked = False
        chkSushi.Checked = False
        chkWine.Checked = False
        chkPRT7.Checked = False
        chkPRT8.Checked = False
        chkPRT9.Checked = False
        chkPRT10.Checked = False

    End Sub
#End Region

#Region "--- Modifier ---"

    ''' <summary>
    ''' Fills the modifier tab from the Combo row matching all three g ids. It serves both category
    ''' and menu modifiers, because a category modifier's gMenuId is 0.
    ''' </summary>
    Private Sub LoadEditedModifier()
        sSQL = "SELECT * FROM Combo WHERE CategoryId=" & gCategoryId & " and menuID=" & gMenuId & " and ComboId=" & gComboId
        Try
            Dim dr As OleDb.OleDbDataReader
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dr = cmd.ExecuteReader
            If dr.Read() Then
                txtModifierEnglish.Text = dr("English")
                txtModifierChinese.Text = dr("Chinese")
                txtMInPrice.Text = String.Format("{0:f2}", dr("InPrice"))
                txtMOutPrice.Text = String.Format("{0:f2}", dr("OutPrice"))
                ' Tax is ticked only when the stored text reads Y after leading spaces are
                ' trimmed.
                chkMTax.Checked = (LTrim(dr("Tax") & "") = "Y")
                If CBool(dr("LPReceipt")) = True Then
                    chkMReceipt.Checked = True
                Else
                    chkMReceipt.Checked = False
                End If
                If CBool(dr("LPfryer")) = True Then
                    chkMFryer.Checked = True
                Else
                    chkMFryer.Checked = False
                End If
                If CBool(dr("LPChef")) = True Then
                    chkMChef.Checked = True
                Else
                    chkMChef.Checked = False
                End If
                If CBool(dr("LPPackage")) = True Then
                    chkMPackage.Checked = True
                Else
                    chkMPackage.Checked = False
                End If
                If CBool(dr("LPSushi")) = True Then
                    chkMSushi.Checked = True
                Else
                    chkMSushi.Checked = False
                End If
                If CBool(dr("LPWine")) = True Then
                    chkMWine.Checked = True
                Else
                    chkMWine.Checked = False
                End If
                If CBool(dr("LPT7")) = True Then
                    chkMPRT7.Checked = True
                Else
                    chkMPRT7.Checked = False
                End If
                If CBool(dr("LPT8")) = True Then
                    chkMPRT8.Checked = True
                Else
                    chkMPRT8.Checked = False
                End If
                If CBool(dr("LPT9")) = True Then
                    chkMPRT9.Checked = True
                Else
                    chkMPRT9.Checked = False
                End If
                If CBool(dr("LPT10")) = True Then
                    chkMPRT10.Checked = True
                Else
                    chkMPRT10.Checked = False
                End If
                txtModifierEnglish.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("ChkDuplicate " & ex.Message, "Data base error")
        End Try
        OleDBCon.Close()
        btnUpdate.Enabled = True
    End Sub
    ''' <summary>
    ''' Disposes and closes this form without saving any pending edits in the tabs.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Discards the modifier edits, disables the tab and re-enables both buttons so that either
    ''' mode can be chosen again.
    ''' </summary>
    Private Sub btnMCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMCancel.Click
        ClearModifierItems()
        tabModifier.Enabled = False
        btnUpdate.Enabled = True
        btnAdd.Enabled = True
    End Sub
    Private Sub ClearModifierItems()
        txtModifierEnglish.Text = ""
        txtModifierChinese.Text = ""
        txtMInPrice.Text = ""
        txtMOutPrice.Text = ""
        chkMReceipt.Checked = False
        chkMFryer.Checked = False
        chkMChef.Checked = False
        chkMPackage.Checked = False
        chkMSushi.Checked = False
        chkMWine.Checked = False
        chkMPRT7.Checked = False
        chkMPRT8.Checked = False
        chkMPRT9.Checked = False
        chkMPRT10.Checked = False
    End Sub

    ''' <summary>
    ''' Switches the modifier tab to insert mode for the current g ids, starting from empty fields.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        gAddNew = True
        gUpdate = False
        ClearModifierItems()
        EnableModifierInput()
        txtModifierEnglish.Focus()
        btnAdd.Enabled = False
        btnUpdate.Enabled = True
    End Sub
    ''' <summary>
    ''' Commits the modifier tab according to the mode flags set by the context menu or btnAdd. It
    ''' then rebuilds the tree and returns the tab to an empty, locked state with only Add enabled.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        txtModifierEnglish.Text = txtModifierEnglish.Text.Replace("'", "")
        txtModifierChinese.Text = txtModifierChinese.Text.Replace("'", "")
        If ValidateCombo() = False Then Exit Sub
        If gUpdate = True Then
            UpdateModifier()
        End If
        ' gAddNew is cleared after inserting, so a second click on Update cannot insert the same
        ' modifier again.
        If gAddNew = True Then
            SaveNewModifier()
            gAddNew = False
        End If
        PopulateTreeView()
        ClearModifierItems()
        DisableModifierInput()
        btnUpdate.Enabled = False
        btnAdd.Enabled = True
    End Sub

    ''' <summary>
    ''' Requires an English name. A blank Chinese name takes the English one, and a blank take-out
    ''' price takes the eat-in price.
    ''' </summary>
    Function ValidateCombo() As Boolean
        If txtModifierEnglish.Text = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("请输入英文名称", "无效输入", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Please Input English Modifyer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            txtModifierEnglish.Focus()
            Return False
        End If
        If Trim(txtModifierChinese.Text) = "" Then
            txtModifierChinese.Text = txtModifierEnglish.Text
        End If
        If Trim(txtMOutPrice.Text) = "" Then
            txtMOutPrice.Text = txtMInPrice.Text
        End If
        Return True
    End Function
    ''' <summary>
    ''' Writes the modifier tab to the Combo row matched on category, menu and combo id. The same
    ''' statement serves category modifiers, whose menu id is 0.
    ''' </summary>
    Sub UpdateModifier()
        txtModifierEnglish.Text = txtModifierEnglish.Text.Replace("'", "")
        txtModifierChinese.Text = txtModifierChinese.Text.Replace("'", "")
        If ValidateCombo() = False Then Exit Sub

        Try
            sSQL = "UPDATE Combo SET English='" & txtModifierEnglish.Text & "',"
            sSQL = sSQL & "Chinese='" & txtModifierChinese.Text & "',"
            sSQL = sSQL & "InPrice=" & Val(txtMInPrice.Text) & ","
            sSQL = sSQL & "OutPrice=" & Val(txtMOutPrice.Text) & ","
            sSQL = sSQL & "Tax='" & YNValue(chkMTax.Checked) & "',"
            sSQL = sSQL & "LPReceipt=" & bValue(chkMReceipt.Checked) & ","
            sSQL = sSQL & "LPFryer=" & bValue(chkMFryer.Checked) & ","
            sSQL = sSQL & "LPChef=" & bValue(chkMChef.Checked) & ","
            sSQL = sSQL & "LPPackage=" & bValue(chkMPackage.Checked) & ","
            sSQL = sSQL & "LPSushi=" & bValue(chkMSushi.Checked) & ","
            sSQL = sSQL & "LPWine=" & bValue(chkMWine.Checked) & ","
            sSQL = sSQL & "LPT7=" & bValue(chkMPRT7.Checked) & ","
            sSQL = sSQL & "LPT8=" & bValue(chkMPRT8.Checked) & ","
            sSQL = sSQL & "LPT9=" & bValue(chkMPRT9.Checked) & ","
            sSQL = sSQL & "LPT10=" & bValue(chkMPRT10.Checked)
            sSQL = sSQL & " WHERE CategoryId=" & gCategoryId & " AND MenuId=" & gMenuId & " AND ComboId=" & gComboId

            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        End Try
        OleDBCon.Close()
    End Sub
    ''' <summary>
    ''' Locks the modifier inputs. EnableModifierInput reverses exactly these five controls and is
    ''' called before each add or edit.
    ''' </summary>
    Private Sub DisableModifierInput()
        txtModifierEnglish.Enabled = False
        txtModifierChinese.Enabled = False
        chkMTax.Enabled = False
        grpMPrice.Enabled = False
        grpMPrinter.Enabled = False
    End Sub
    Private Sub EnableModifierInput()
        txtModifierEnglish.Enabled = True
        txtModifierChinese.Enabled = True
        chkMTax.Enabled = True
        grpMPrice.Enabled = True
        grpMPrinter.Enabled = True
    End Sub
    ''' <summary>
    ''' Returns True when a Combo row in the same category and menu already has the trimmed English
    ''' name. On a database error the message is shown and the function returns its default False.
    ''' </summary>
    Private Function ChkDuplicate() As Boolean
        sSQL = "SELECT * FROM Combo WHERE CategoryId=" & gCategoryId & " AND MenuId=" & gMenuId & " AND English='" & Trim(txtModifierEnglish.Text) & "'"
        Dim dr As OleDb.OleDbDataReader
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dr = cmd.ExecuteReader()
            If dr.Read() Then
                ChkDuplicate = True
            Else
                ChkDuplicate = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        End Try
        OleDBCon.Close()
    End Function
    ''' <summary>
    ''' Inserts a new modifier only when its English name is not already used in the same category
    ''' and menu; a duplicate is skipped without any message. The new ComboId is one more than the
    ''' highest existing one for that pair, or 1 if there is none, so existing ids 1, 2 and 5 give
    ''' 6.
    ''' </summary>
    Private Sub SaveNewModifier()
        If ChkDuplicate() = True Then Exit Sub
        Dim iComboId As Integer
        Dim dr As OleDb.OleDbDataReader
        ' Top 1 with ComboId in descending order returns only the row with the largest id for this
        ' category and menu.
        sSQL = "SELECT Top 1 * FROM Combo WHERE CategoryId=" & gCategoryId & " AND MenuId=" & gMenuId & " ORDER BY ComboId DESC"
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            dr = cmd.ExecuteReader()
            If dr.Read() Then
                iComboId = dr("ComboID") + 1
            Else
                iComboId = 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The connection is closed before Insert_Combo, which opens it again for the insert.
        OleDBCon.Close()
        Insert_Combo(iComboId)
    End Sub
    ''' <summary>
    ''' Inserts one Combo row with the given id and the current category and menu ids. The column
    ''' list and the VALUES list must stay in the same order.
    ''' </summary>
    Private Sub Insert_Combo(ByVal iComboId As Integer)
        txtModifierEnglish.Text = txtModifierEnglish.Text.Replace("'", "")
        txtModifierChinese.Text = txtModifierChinese.Text.Replace("'", "")
        Try
            sSQL = "INSERT INTO Combo(CategoryID,MenuId,ComboId,English,Chinese,InPrice,OutPrice,LPReceipt,LPFryer,LPChef,LPPackage,LPSushi,LPWine,LPT7,LPT8,LPT9,LPT10) " & _
                   "VALUES(" & gCategoryId & "," & gMenuId & "," & iComboId & ",'" & _
                   txtModifierEnglish.Text & "','" & _
                   txtModifierChinese.Text & "'," & _
                   Val(txtMInPrice.Text) & "," & _
                   Val(txtMOutPrice.Text) & "," & _
                   bValue(chkMReceipt.Checked) & "," & _
                   bValue(chkMFryer.Checked) & "," & _
                   bValue(chkMChef.Checked) & "," & _
                   bValue(chkMPackage.Checked) & "," & _
                   bValue(chkMSushi.Checked) & "," & _
                   bValue(chkMWine.Checked) & "," & _
                   bValue(chkMPRT7.Checked) & "," & _
                   bValue(chkMPRT8.Checked) & "," & _
                   bValue(chkMPRT9.Checked) & "," & _
                   bValue(chkMPRT10.Checked) & ")"
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        OleDBCon.Close()
    End Sub
    ''' <summary>
    ''' Empties the category, modifier and menu tabs.
    ''' </summary>
    Private Sub clearAllItems()
        clearCategoryItems()
        ClearModifierItems()
        ClearMenuItems()
    End Sub
    ''' <summary>
    ''' Paints each tab header. The selected tab is drawn in bold italic over a diagonal blue-to-red
    ''' gradient with powder-blue text; the others use their normal colours. Every caption is
    ''' centred horizontally and moved 4 pixels down.
    ''' </summary>
    Private Sub tabEdit_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tabEdit.DrawItem
        Dim tabFont As Font
        Dim backBrush As Brush
        Dim foreBrush As Brush
        If e.Index = tabEdit.SelectedIndex Then
            tabFont = New Font(e.Font, FontStyle.Bold Or FontStyle.Italic)
            backBrush = New Drawing2D.LinearGradientBrush(e.Bounds, Color.Blue, Color.Red, Drawing2D.LinearGradientMode.BackwardDiagonal)
            foreBrush = Brushes.PowderBlue
        Else
            tabFont = e.Font
            backBrush = New SolidBrush(e.BackColor)
            foreBrush = New SolidBrush(e.ForeColor)
        End If

        Dim stTabName As String = _
            tabEdit.TabPages(e.Index).Text

        Dim stringFlags As New StringFormat
        stringFlags.Alignment = StringAlignment.Center
        e.Graphics.FillRectangle(backBrush, e.Bounds)
        Dim tabBounds As Rectangle = e.Bounds
        Dim r As RectangleF = New RectangleF(tabBounds.X, tabBounds.Y + 4, tabBounds.Width, tabBounds.Height - 4)
        e.Graphics.DrawString(stTabName, tabFont, foreBrush, r, stringFlags)

        ' Only objects created in this handler are disposed. The shared PowderBlue brush and the
        ' event's own font are left alone, which is why the two branches dispose different
        ' objects.
        stringFlags.Dispose()
        If e.Index = tabEdit.SelectedIndex Then
            tabFont.Dispose()
            backBrush.Dispose()
        Else
            backBrush.Dispose()
            foreBrush.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' A single handler for all three size boxes recomputes every size row. A checked size shows
    ''' and enables its two price boxes; an unchecked one is emptied and hidden, so Val saves 0 for
    ''' it.
    ''' </summary>
    Private Sub Size_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLarge.CheckedChanged, chkRegular.CheckedChanged, chkSmall.CheckedChanged
        If chkSmall.Checked = True Then
            txtSInPrice.Visible = True
            txtSOutPrice.Visible = True
            txtSInPrice.Enabled = True
            txtSOutPrice.Enabled = True
        Else
            txtSInPrice.Text = ""
            txtSOutPrice.Text = ""
            txtSInPrice.Visible = False
            txtSOutPrice.Visible = False
        End If
        If chkRegular.Checked = True Then
            txtRInPrice.Visible = True
            txtROutPrice.Visible = True
            txtRInPrice.Enabled = True
            txtROutPrice.Enabled = True
        Else
            txtRInPrice.Text = ""
            txtROutPrice.Text = ""
            txtRInPrice.Visible = False
            txtROutPrice.Visible = False
        End If
        If chkLarge.Checked = True Then
            txtLInPrice.Visible = True
            txtLOutPrice.Visible = True
            txtLInPrice.Enabled = True
            txtLOutPrice.Enabled = True
        Else
            txtLInPrice.Text = ""
            txtLOutPrice.Text = ""
            txtLInPrice.Visible = False
            txtLOutPrice.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Lets through digits, control keys such as Backspace, and a single decimal point. For
    ''' example, with 12. already typed, a second point is rejected by setting Handled.
    ''' </summary>
    Private Sub txtBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim objTextbox As TextBox
        objTextbox = sender
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            Return
        End If
        ' IndexOf returns -1 while the box has no point yet, so only the first point is accepted.
        If e.KeyChar = "." And objTextbox.Text.IndexOf(".") = -1 Then
            Return
        End If
        e.Handled = True
    End Sub
#End Region

#Region "--- Language ---"
    ''' <summary>
    ''' Relabels the form in Chinese when Language is Chinese; otherwise the captions set in the
    ''' designer remain.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblTitle.Text = "组合餐设置"
            lblCategory.Text = "类别英文名"
            btnFilter.Text = "查询"
            btnClose.Text = "退出"
            tabCategory.Text = "类别"
            tabModifier.Text = "类别或菜单(副加)"
            tabMenu.Text = "菜单"

            '--- Category
            lblCate.Text = "英文名"
            lblSCate.Text = "中文名"
            btnCategorySave.Text = "完成"
            btnCategoryCancel.Text = "取消"
            '--- Modifier
            lblMEnglish.Text = "英文名"
            lblMSName.Text = "中文名"
            chkMTax.Text = "税"
            grpMPrice.Text = "价格"
            lblMEatIn.Text = "堂吃"
            lblMTakeOut.Text = "外卖"
            grpMPrinter.Text = "选择打印机"
            chkMReceipt.Text = "收据"
            chkMPackage.Text = "打包"
            chkMFryer.Text = "炒锅"
            chkMChef.Text = "油锅"
            chkMSushi.Text = "寿司"
            chkMWine.Text = "酒吧"
            chkMPRT7.Text = "7 号"
            chkMPRT8.Text = "8 号"
            chkMPRT9.Text = "9 号"
            chkMPRT10.Text = "10 号"
            btnAdd.Text = "增加"
            btnUpdate.Text = "完成"
            btnMCancel.Text = "取消"
            '--- Menu
            lblCode.Text = "代号"
            ChkTax.Text = "税"
            lblEnglish.Text = "英文名"
            lblSName.Text = "中文名"
            lblSize.Text = "规格"
            lblEatIn.Text = "堂吃"
            lblTakeOut.Text = "外卖"
            chkSmall.Text = "小"
            chkRegular.Text = "中"
            chkLarge.Text = "大"
            grpPrinter.Text = "选择打印机"
            chkReceipt.Text = "收据"
            chkPackage.Text = "打包"
            chkFryer.Text = "油锅"
            chkChef.Text = "炒锅"
            chkSushi.Text = "寿司"
            chkWine.Text = "酒吧"
            chkPRT7.Text = "7 号"
            chkPRT8.Text = "8 号"
            chkPRT9.Text = "9 号"
            chkPRT10.Text = "10 号"
            btnMenuSave.Text = "完成"
            btnMenuCancel.Text = "取消"
        End If
    End Sub
#End Region

End Class
