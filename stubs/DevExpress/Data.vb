' Stand-in for DevExpress.Data (DevExpress WinForms, not to be had here): sort order and selection event data.
Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
    Public Enum CollectionChangeAction
        Add
        Remove
        Refresh
    End Enum
    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
        Public Sub New(action As CollectionChangeAction, controllerRow As Integer)
            Me.Action = action : Me.ControllerRow = controllerRow
        End Sub
    End Class
    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)
End Namespace
