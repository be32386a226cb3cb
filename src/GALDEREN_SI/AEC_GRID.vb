Namespace GALDEREN_SI
    Public Class AEC_GRID
        Inherits DataGridView
    End Class
    Public Class GARDENIA_GRID
        Inherits AEC_GRID
    End Class
    Public Class AEC_ComboBox
        Inherits ComboBox
    End Class
End Namespace
