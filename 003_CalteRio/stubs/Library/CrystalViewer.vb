' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms), a report
' renderer that is not here. Written from 003's callers: it shows the report's Title parameter
' above a grid of the rows handed to the report's SetDataSource, keeping only the rows that the
' SelectionFormula {Table.field}='value' selects. The toolbar settings are kept only.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text.RegularExpressions

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
        GroupTree
        ParameterPanel
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly lblTitle As New Label()
        Private ReadOnly grdRows As New DataGridView()
        Private _reportSource As Object
        Private _selectionFormula As String = ""

        Public Property ActiveViewIndex() As Integer = -1
        Public Property DisplayBackgroundEdge() As Boolean = True
        Public Property ShowCloseButton() As Boolean = True
        Public Property ShowGotoPageButton() As Boolean = True
        Public Property ShowGroupTreeButton() As Boolean = True
        Public Property ShowParameterPanelButton() As Boolean = True
        Public Property ShowRefreshButton() As Boolean = True
        Public Property ShowZoomButton() As Boolean = True
        Public Property ToolPanelView() As ToolPanelViewType = ToolPanelViewType.GroupTree
        Public Property ViewTimeSelectionFormula() As String = ""

        Public Sub New()
            MyBase.New()
            lblTitle.Dock = DockStyle.Top
            lblTitle.AutoSize = False
            lblTitle.TextAlign = ContentAlignment.MiddleCenter
            lblTitle.Font = New Font("Arial", 11, FontStyle.Bold)
            grdRows.Dock = DockStyle.Fill
            grdRows.ReadOnly = True
            grdRows.AllowUserToAddRows = False
            grdRows.AllowUserToDeleteRows = False
            grdRows.RowHeadersVisible = False
            grdRows.BackgroundColor = SystemColors.Window
            Controls.Add(grdRows)
            Controls.Add(lblTitle)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        ' "{Table.field} ='value'" keeps the rows whose field holds value; "" keeps every row.
        Public Property SelectionFormula() As String
            Get
                Return _selectionFormula
            End Get
            Set(ByVal value As String)
                _selectionFormula = If(value, "")
            End Set
        End Property

        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Sub ShowReport()
            Dim rpt As ReportDocument = TryCast(_reportSource, ReportDocument)
            If rpt Is Nothing Then
                lblTitle.Text = ""
                grdRows.DataSource = Nothing
                Return
            End If
            lblTitle.Text = rpt.TitleText()
            Using g As Graphics = lblTitle.CreateGraphics()
                lblTitle.Height = CInt(g.MeasureString(lblTitle.Text & " ", lblTitle.Font).Height) + 8
            End Using
            If rpt.DataSource Is Nothing Then
                grdRows.DataSource = Nothing
            Else
                Dim view As New DataView(rpt.DataSource)
                view.RowFilter = RowFilter(_selectionFormula)
                grdRows.DataSource = view
                grdRows.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            End If
        End Sub

        ' The DataView filter for a selection formula. Both write a quote in a text as two quotes.
        Private Shared Function RowFilter(ByVal formula As String) As String
            If Trim(formula) = "" Then Return ""
            Dim m As Match = Regex.Match(formula, "^\s*\{(?:[^}.]*\.)?([^}]+)\}\s*=\s*'((?:[^']|'')*)'\s*$")
            If Not m.Success Then Throw New ArgumentException("Selection formula not understood: " & formula)
            Return "[" & m.Groups(1).Value & "] = '" & m.Groups(2).Value & "'"
        End Function

    End Class

End Namespace
