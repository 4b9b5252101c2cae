Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmFormula
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    Friend WithEvents tabFormula As System.Windows.Forms.TabControl
    ''' <summary>
    ''' True makes btnSave1 insert a new facial formula, and False makes it update the row at
    ''' dgrFacial.CurrentRowIndex. The tab switch, New and Delete set it to True. A successful save
    ''' or a grid click sets it to False.
    ''' </summary>
    Private bFacialNew As Boolean

    ''' <summary>
    ''' Opens the formulas of one customer. The hidden txtCusID (hair tab) and txtCusID1 (facial
    ''' tab) carry the id to the saves and lists.
    ''' </summary>
    Public Sub New(ByVal CusID As Integer)
        ' With Option Strict Off, the Integer id is converted implicitly to text for both hidden
        ' boxes. Refresh_Hair, Refresh_Facial and the saves read it back with Val.
        MyBase.New()
        InitializeComponent()
        txtCusID.Text = CusID
        txtCusID1.Text = CusID
    End Sub
#End Region
    Private Sub Delete_Facial()
        Try
            ' The row is taken from the grid's current item, so it matches the shown order even
            ' after the grid is sorted.
            Dim dR As DataRow = CType(Me.BindingContext(dgrFacial.DataSource, dgrFacial.DataMember).Current, DataRowView).Row
            ' The ID is an Integer, so concatenating it into the SQL text gives a plain number,
            ' for example "Delete from FacialFormula where ID=17".
            Dim lID As Integer = CInt(dR.Item("ID"))
            sSQL = "Delete from FacialFormula where ID=" & lID
            ' If Open or ExecuteNonQuery throws, the Remove below is skipped, so the grid still
            ' shows the row.
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
            Dim i As Integer = dgrFacial.CurrentRowIndex
            ' The row leaves the list only after the database delete succeeds.
            ds.Tables("FacialFormula").Rows.Remove(dR)
        Catch ex As Exception
            MessageBox.Show("Database error on deleting disc setting")
        Finally
            ' Runs on every path, so the connection never stays open.
            OleDBCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Each visit to the facial tab reloads the list from the database and puts Save back into
    ''' insert mode.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabFormula.SelectedIndexChanged
        ' Only index 1 loads the facial list.
        If tabFormula.SelectedIndex = 1 Then
            bFacialNew = True
            Refresh_Facial(0, "")
        End If
    End Sub

    ''' <summary>
    ''' Lists the customer's facial formulas in dgrFacial from ds table "FacialFormula", the table
    ''' Delete_Facial reads by grid row, and selects again the row whose ID is sSelectText.
    ''' </summary>
    Private Sub Refresh_Facial(ByVal iIndex As Integer, ByVal sSelectText As String)
        ' ds is a shared field that Delete_Facial, btnSave1, btnDelete1 and dgrFacial_MouseDown
        ' all read. Each refresh replaces it with a new DataSet.
        Try
            sSQL = "SELECT * FROM FacialFormula WHERE CusID=? ORDER BY ID"
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            ' OLE DB binds parameters by position, so the name is only a label. Val of non-numeric
            ' text gives 0.
            cmd.Parameters.AddWithValue("@CusID", CInt(Val(txtCusID1.Text)))
            da = New OleDb.OleDbDataAdapter(cmd)
            ds = New DataSet
            da.Fill(ds, "FacialFormula")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
            ' Exit Sub still runs Finally, so the connection is closed. The binding and selection
            ' below are skipped.
            Exit Sub
        Finally
            OleDBCon.Close()
        End Try
        ' The grid is bound only after the connection closes, because Fill has already copied the
        ' rows into memory.
        dgrFacial.DataSource = ds.Tables("FacialFormula")
        For n As Integer = 0 To ds.Tables("FacialFormula").Rows.Count - 1
            ' IDs are compared as text. btnSave1 passes CStr(iID), so after saving ID 12, a row
            ' whose ID prints as "12" becomes the current and highlighted row.
            If ds.Tables("FacialFormula").Rows(n).Item("ID").ToString = sSelectText Then
                dgrFacial.CurrentRowIndex = n
                dgrFacial.Select(n)
            End If
        Next
    End Sub

    Private iHairID As Integer
    ''' <summary>
    ''' dtHair is both the grid's data source and the table that dgrComments_MouseDown and
    ''' btnSave_Click read rows from.
    ''' </summary>
    Private dtHair As DataTable

    Private Sub frmFormula_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, a form 800 wide and a panel 500 wide give Left = 150. The Double from / is
        ' converted back to Integer because Option Strict is Off.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        Refresh_Hair()
    End Sub

    ''' <summary>
    ''' Lists the customer's hair formulas in dgrComments, oldest first, and selects the one shown
    ''' (iHairID).
    ''' </summary>
    Private Sub Refresh_Hair()
        ' A new table is made before the query, so a failed query leaves the grid bound to an
        ' empty table rather than an older list.
        dtHair = New DataTable("CustomerHairFormula")
        Try
            ' The connection is not opened here. OleDbDataAdapter.Fill opens a closed connection
            ' itself and closes it again.
            cmd = New OleDbCommand("SELECT ID,DateTimeCreate,Formula,Product,Color,OZ,Comments FROM CustomerHairFormula WHERE CusID=? ORDER BY ID", OleDBCon)
            cmd.Parameters.AddWithValue("@CusID", CInt(Val(txtCusID.Text)))
            Dim daHair As New OleDbDataAdapter(cmd)
            daHair.Fill(dtHair)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        dgrComments.DataSource = dtHair
        For n As Integer = 0 To dtHair.Rows.Count - 1
            ' Only the row whose ID equals iHairID is selected. This is how the formula just saved
            ' or clicked stays highlighted after a refresh.
            If dtHair.Rows(n).Item("ID") = iHairID Then
                dgrComments.CurrentRowIndex = n
                dgrComments.Select(n)
            End If
        Next
    End Sub

    Private Sub ShowHair(ByVal f As cFormula)
        ' Keeping the ID lets btnSave_Click update this record and btnDelete_Click remove it.
        iHairID = f.ID
        txtHairCondRating.Text = f.HairCondRating
        txtHairCondRatingComment.Text = f.HairCondRatingComment
        txtScalpCondRating.Text = f.ScalpCondRating
        txtScalpCondRatingComment.Text = f.ScalpCondRatingComment
        txtFormula.Text = f.Formula
        txtProduct.Text = f.Product
        txtColor.Text = f.Color
        txtOZ.Text = f.OZ
        txtComments.Text = f.Comments
        ' bOther holds text, compared against CStr(True), so it must store the same text that
        ' ReadHair writes with CStr.
        chkOther.Checked = (f.bOther = CStr(True))
        chkNormal.Checked = f.bNormal
        chkPorous.Checked = f.bPorous
        chkExtraPorous.Checked = f.bExtraPorous
        chkFine.Checked = f.bFine
        chkMedium.Checked = f.bMedium
        chkCoarse.Checked = f.bCoarse
        chkAcid.Checked = f.bAcid
        chkAlkaline.Checked = f.bAlkaline
        chkExothermic.Checked = f.bExothermic
        chkPermanent.Checked = f.bPermanent
        chkSemiPermanent.Checked = f.bSemiPermanent
        chkBleached.Checked = f.bBleached
        chkToned.Checked = f.bToned
        chkFrosted.Checked = f.bFrosted
        chkHightLights.Checked = f.bHightLights
        chkHennaBase.Checked = f.bHennaBase
        chkMetallicBase.Checked = f.bMetallicBase
        chkSupper.Checked = f.bSupper
        chkMild.Checked = f.bMild
        chkRegular.Checked = f.bRegular
    End Sub

    Private Sub ReadHair(ByVal f As cFormula)
        ' This mirrors ShowHair field for field. A field added to one must be added to the other,
        ' or it will show without saving, or save without showing. ID and CusID are not set here;
        ' btnSave_Click supplies them.
        f.HairCondRating = txtHairCondRating.Text
        f.HairCondRatingComment = txtHairCondRatingComment.Text
        f.ScalpCondRating = txtScalpCondRating.Text
        f.ScalpCondRatingComment = txtScalpCondRatingComment.Text
        f.Formula = txtFormula.Text
        f.Product = txtProduct.Text
        f.Color = txtColor.Text
        f.OZ = txtOZ.Text
        f.Comments = txtComments.Text
        f.bOther = CStr(chkOther.Checked)
        f.bNormal = chkNormal.Checked
        f.bPorous = chkPorous.Checked
        f.bExtraPorous = chkExtraPorous.Checked
        f.bFine = chkFine.Checked
        f.bMedium = chkMedium.Checked
        f.bCoarse = chkCoarse.Checked
        f.bAcid = chkAcid.Checked
        f.bAlkaline = chkAlkaline.Checked
        f.bExothermic = chkExothermic.Checked
        f.bPermanent = chkPermanent.Checked
        f.bSemiPermanent = chkSemiPermanent.Checked
        f.bBleached = chkBleached.Checked
        f.bToned = chkToned.Checked
        f.bFrosted = chkFrosted.Checked
        f.bHightLights = chkHightLights.Checked
        f.bHennaBase = chkHennaBase.Checked
        f.bMetallicBase = chkMetallicBase.Checked
        f.bSupper = chkSupper.Checked
        f.bMild = chkMild.Checked
        f.bRegular = chkRegular.Checked
    End Sub

    ''' <summary>Empties the inputs of a panel; the hidden customer ids stay.</summary>
    Private Sub ClearInput(ByVal pnl As Control)
        For Each ctl As Control In pnl.Controls
            ' Recursion goes only into GroupBoxes, so the inputs they hold are cleared too.
            ' Controls inside other container types are left alone.
            If TypeOf ctl Is GroupBox Then ClearInput(ctl)
            If TypeOf ctl Is CheckBox Then CType(ctl, CheckBox).Checked = False
            If TypeOf ctl Is RadioButton Then CType(ctl, RadioButton).Checked = False
            ' The hidden id boxes are skipped so that later saves and lists still know the
            ' customer.
            If (TypeOf ctl Is TextBox Or TypeOf ctl Is ComboBox) And ctl IsNot txtCusID And ctl IsNot txtCusID1 Then ctl.Text = ""
        Next
    End Sub

    Private Sub dgrComments_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrComments.MouseDown
        Dim myHitTest As DataGrid.HitTestInfo = dgrComments.HitTest(e.X, e.Y)
        If myHitTest.Type = DataGrid.HitTestType.Cell Or myHitTest.Type = DataGrid.HitTestType.RowHeader Then
            ' The grid shows only seven columns, so the full record, including the check boxes, is
            ' loaded again by ID through cFormula.GetFormula.
            ShowHair(cFormula.GetFormula(dtHair.Rows(myHitTest.Row).Item("ID")))
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearInput(pHair)
        ' With iHairID at 0, btnDelete_Click does nothing, and the next save follows whichever
        ' branch DupCusHairFormula gives for 0.
        iHairID = 0
    End Sub

    ''' <summary>Updates the formula shown, or adds one for the customer when it is new.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim f As cFormula
        ' DupCusHairFormula decides between update and insert. On update, the stored record is
        ' loaded first, so the fields ReadHair leaves alone keep their saved values.
        If New cFormula().DupCusHairFormula(iHairID) Then
            f = cFormula.GetFormula(iHairID)
            ReadHair(f)
            cFormula.Updateformula(f)
        Else
            f = New cFormula()
            ' The new record takes its customer from the hidden box set by the constructor.
            f.CusID = CInt(Val(txtCusID.Text))
            ReadHair(f)
            cFormula.InsertFormula(f)
        End If
        Refresh_Hair()
        ' A new formula has the highest ID, the list's last row; later saves update it.
        If iHairID = 0 And dtHair.Rows.Count > 0 Then iHairID = dtHair.Rows(dtHair.Rows.Count - 1).Item("ID")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' 0 means no hair formula is shown, so there is nothing to delete.
        If iHairID = 0 Then Exit Sub
        If ConfirmDelete() = MsgBoxResult.Yes Then
            Try
                OleDBCon.Open()
                cmd = New OleDbCommand("DELETE FROM CustomerHairFormula WHERE ID=?", OleDBCon)
                cmd.Parameters.AddWithValue("@ID", iHairID)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Data base error")
            Finally
                OleDBCon.Close()
            End Try
            ' These steps run even after a database error, so the inputs are cleared and the list
            ' reloads from what the database still holds.
            ClearInput(pHair)
            iHairID = 0
            Refresh_Hair()
        End If
    End Sub

    ''' <summary>
    ''' The MsgBoxResult comes back as an Integer, which the callers compare with MsgBoxResult.Yes.
    ''' The global Language chooses the Chinese prompt or the English one.
    ''' </summary>
    Private Function ConfirmDelete() As Integer
        If Language = "Chinese" Then
            Return MsgBox("你肯定要删除它吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
        End If
        ' Chr(13) + Chr(10) puts a line break between the sentences of the message.
        Return MsgBox("You are about to delete 1 record." + Chr(13) + Chr(10) + "If you click YES, you won't be able to undo this delete operation." + Chr(13) + Chr(10) + "Are you sure you want to delete this record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Delete")
    End Function

    ''' <summary>
    ''' A single handler closes the form from either exit button.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click, btnExit1.Click
        Me.Close()
    End Sub

    Private Sub btnNew1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew1.Click
        ' This clears only the facial panel and switches Save to insert mode. The grid selection
        ' is left as it was.
        ClearInput(Panel2)
        bFacialNew = True
    End Sub

    ''' <summary>The Text of the checked option of a group, "" when none is.</summary>
    Private Function CheckedText(ByVal grp As GroupBox) As String
        ' Every control in the group is cast to RadioButton, so the group must hold only radio
        ' buttons. The first checked one wins.
        For Each rd As RadioButton In grp.Controls
            If rd.Checked Then Return rd.Text
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Adds the facial formula (bFacialNew) with the next ID, or updates the row picked in
    ''' dgrFacial, then lists them again with that row selected.
    ''' </summary>
    Private Sub btnSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave1.Click
        Dim iID As Integer
        Try
            OleDBCon.Open()
            If bFacialNew Then
                ' The new ID is one more than the highest ID in the whole table, not just this
                ' customer's. For example, if the highest ID is 41, the new row gets 42.
                cmd = New OleDbCommand("SELECT MAX(ID) FROM FacialFormula", OleDBCon)
                Dim rd As OleDbDataReader = cmd.ExecuteReader
                rd.Read()
                iID = NullToZero(rd(0)) + 1
                rd.Close()
                sSQL = "INSERT INTO FacialFormula(SkinColor,SkinType,FacialHair,MusdeTone,Condition,PostuleAcne,Blackheads,EnlargePores,Whiteheads,Flaking,Peeling,Blemshes,Notes,DateTimeCreate,CusID,ID) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Else
                ' The update target is the grid's current row, read by position in ds.
                iID = ds.Tables("FacialFormula").Rows(dgrFacial.CurrentRowIndex).Item("ID")
                sSQL = "UPDATE FacialFormula SET SkinColor=?,SkinType=?,FacialHair=?,MusdeTone=?,Condition=?,PostuleAcne=?,Blackheads=?,EnlargePores=?,Whiteheads=?,Flaking=?,Peeling=?,Blemshes=?,Notes=? WHERE ID=?"
            End If
            cmd = New OleDbCommand(sSQL, OleDBCon)
            ' OLE DB fills the ? marks in order, so these calls must follow the column order of
            ' the SQL. The insert has 16 marks: 13 shared values, then DateTimeCreate, CusID and
            ' ID. The update has 14: 13 values, then ID for the WHERE.
            With cmd.Parameters
                .AddWithValue("@SkinColor", cboSkinColor.Text)
                .AddWithValue("@SkinType", cboSkinType.Text)
                .AddWithValue("@FacialHair", cboFacialHair.Text)
                .AddWithValue("@MusdeTone", CheckedText(grpMusdeTone))
                .AddWithValue("@Condition", CheckedText(grpCondition))
                .AddWithValue("@PostuleAcne", chkPostuleAcne.Checked)
                .AddWithValue("@Blackheads", chkBlackheads.Checked)
                .AddWithValue("@EnlargePores", chkEnlargePores.Checked)
                .AddWithValue("@Whiteheads", chkWhiteheads.Checked)
                .AddWithValue("@Flaking", chkFlaking.Checked)
                .AddWithValue("@Peeling", chkPeeling.Checked)
                .AddWithValue("@Blemshes", chkBlemshes.Checked)
                .AddWithValue("@Notes", txtNotes.Text)
                If bFacialNew Then
                    .AddWithValue("@DateTimeCreate", DateTime.Now)
                    .AddWithValue("@CusID", CInt(Val(txtCusID1.Text)))
                End If
                .AddWithValue("@ID", iID)
            End With
            cmd.ExecuteNonQuery()
            ' Switching to update mode here, together with Refresh_Facial selecting iID, means a
            ' second Save edits the row just added instead of adding another.
            bFacialNew = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
            ' On failure, the list is not refreshed and bFacialNew keeps its value, so the user
            ' can correct the entry and save again.
            Exit Sub
        Finally
            OleDBCon.Close()
        End Try
        Refresh_Facial(1, CStr(iID))
    End Sub

    Private Sub btnDelete1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete1.Click
        ' This guard covers both no current row (-1) and an empty list before a delete is
        ' attempted.
        If dgrFacial.CurrentRowIndex < 0 Or ds.Tables("FacialFormula").Rows.Count = 0 Then Exit Sub
        If ConfirmDelete() = MsgBoxResult.Yes Then
            Delete_Facial()
            ClearInput(Panel2)
            ' The cleared panel goes back to insert mode, because the deleted row can no longer be
            ' updated.
            bFacialNew = True
        End If
    End Sub

    ''' <summary>Shows the clicked facial formula; Save then updates it.</summary>
    Private Sub dgrFacial_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgrFacial.MouseDown
        Dim myHitTest As DataGrid.HitTestInfo = dgrFacial.HitTest(e.X, e.Y)
        If myHitTest.Type = DataGrid.HitTestType.Cell Or myHitTest.Type = DataGrid.HitTestType.RowHeader Then
            ' The hit row index is used as a position in ds.Tables("FacialFormula").Rows.
            Dim dR As DataRow = ds.Tables("FacialFormula").Rows(myHitTest.Row)
            ' Appending "" turns the column value into a String for the Text property.
            cboSkinColor.Text = dR.Item("SkinColor") & ""
            cboSkinType.Text = dR.Item("SkinType") & ""
            cboFacialHair.Text = dR.Item("FacialHair") & ""
            For Each rd As RadioButton In grpMusdeTone.Controls
                ' Each button is checked only when its text equals the stored value, so a value
                ' that matches no button leaves the group unchecked.
                rd.Checked = (rd.Text = dR.Item("MusdeTone") & "")
            Next
            For Each rd As RadioButton In grpCondition.Controls
                rd.Checked = (rd.Text = dR.Item("Condition") & "")
            Next
            ' With Option Strict Off, each stored column value is converted to Boolean when it is
            ' assigned.
            chkPostuleAcne.Checked = dR.Item("PostuleAcne")
            chkBlackheads.Checked = dR.Item("Blackheads")
            chkEnlargePores.Checked = dR.Item("EnlargePores")
            chkWhiteheads.Checked = dR.Item("Whiteheads")
            chkFlaking.Checked = dR.Item("Flaking")
            chkPeeling.Checked = dR.Item("Peeling")
            chkBlemshes.Checked = dR.Item("Blemshes")
            txtNotes.Text = dR.Item("Notes") & ""
            bFacialNew = False
        End If
    End Sub
End Class
