' Stand-in for the DevExpress grid (not available here): a DataGridView that shows its DataSource.
Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits DataGridView
    End Class
End Namespace
