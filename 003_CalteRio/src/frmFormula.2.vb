Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmFormula
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    Friend WithEvents tabFormula As System.Windows.Forms.TabControl
    Private bFacialNew As Boolean
#End Region
    Private Sub Delete_Facial()
        Try
            ' The grid's current row index is used as the table row position, so both must stay in
            ' the same order.
            Dim dR As DataRow = ds.Tables("FacialFormula").Rows(dgrFacial.CurrentRowIndex)
            Dim lID As Integer = CInt(dR.Item("ID"))
            sSQL = "Delete from FacialFormula where ID=" & lID
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.ExecuteNonQuery()
            Dim i As Integer = dgrFacial.CurrentRowIndex
            ' The row leaves the list only after the database delete succeeds.
            ds.Tables("FacialFormula").Rows.RemoveAt(i)
        Catch ex As Exception
            MessageBox.Show("Database error on deleting disc setting")
        Finally
            ' Runs on every path, so the connection never stays open.
            OleDBCon.Close()
        End Try
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only index 1 loads the facial list.
        If tabFormula.SelectedIndex = 1 Then
            bFacialNew = True
            Refresh_Facial(0, "")
        End If
    End Sub
End Class
