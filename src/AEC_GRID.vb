''' <summary>
''' The program's grid control.
''' </summary>
Public Class AEC_GRID
    Inherits DataGridView
End Class

Public Class GARDENIA_GRID
    Inherits AEC_GRID
End Class

Public Class AEC_ComboBox
    Inherits ComboBox
End Class

Public Class GARDENIA_ComboBox
    Inherits AEC_ComboBox
End Class

Public Enum GRID_LEAVE
    None = 0
End Enum
