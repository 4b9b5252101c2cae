Namespace FlowLayout

Partial Public Class PanelFlowLayout
    Inherits System.Windows.Forms.Panel
    Private Members

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Private member variable
    ''' </summary>
    Private myLayoutStyle As LayoutStyle
    Public Property LayoutStyle() As LayoutStyle
        Get
            Return myLayoutStyle
        End Get
        Set(ByVal Value As LayoutStyle)
            myLayoutStyle = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the FlowLayout style places children here; any other style leaves placement to the base
    ''' panel.
    ''' </summary>
    Protected Overloads Overrides Sub OnLayout(ByVal levent As System.Windows.Forms.LayoutEventArgs)
        ' We shall implement the omitted layout style here now!
        If myLayoutStyle = FlowLayout.LayoutStyle.FlowLayout Then
            Dim rowH As Integer = 0 ' We need explicitly intialize the variables.
            Dim colW As Integer = 0
            ' The width maximum covers every control so far; the height maximum covers the
            ' current row and is reset when a new row starts.
            Dim rowHShouldIncrease As Integer = 0
            Dim colWShouldIncrease As Integer = 0
            ' The outer width of the panel is the limit for each row.
            Dim maxAllowedWidth As Integer = Me.Width
            Dim ctrl As System.Windows.Forms.Control  ' The default collection member.
            For Each ctrl In Me.Controls
                ' Each control is placed before the wrap test, so the test decides where the next
                ' control goes.
                ctrl.Top = rowH
                ctrl.Left = colW
                If ctrl.Height > rowHShouldIncrease Then rowHShouldIncrease = ctrl.Height
                If ctrl.Width > colWShouldIncrease Then colWShouldIncrease = ctrl.Width
                ' Now we have the rowHShouldIncrease and the colWShouldIncrease decided.
                If colW + ctrl.Width + colWShouldIncrease >= maxAllowedWidth Then
                    ' Write multiline ifthen-else-endif block. The one-line version 
                    ' is not good in this case.
                    rowH += rowHShouldIncrease
                    rowHShouldIncrease = 0
                    ' Example: with a width of 300 and controls 100 wide, 0+100+100 stays under
                    ' 300 but 100+100+100 reaches it, so each row holds two.
                    colW = 0
                Else
                    colW += ctrl.Width
                End If
                ' We want to prevent the autoscroll effect here otherwise, the new 
                ' control will show out of the view otherwise.
                Me.AutoScrollPosition = New System.Drawing.Point(0, 0)
            Next
        End If
        ' Now you have complete control over the layoutstyle.
        MyBase.OnLayout(levent)
    End Sub
End Class

End Namespace
