Namespace FlowLayout

''' <summary>
''' How PanelFlowLayout places its children. Only FlowLayout is placed by the panel itself; None
''' leaves the children where they were put.
''' </summary>
Public Enum LayoutStyle
    None
    FlowLayout
End Enum

End Namespace
