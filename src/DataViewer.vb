' Contract for a data view: app object, VistaDB connection, Krypton grid, and show, update, delete
' and focus actions.
Imports ComponentFactory.Krypton.Toolkit
Imports VistaDB.Provider

Public Interface DataViewer
    Property AppObject() As AppObject
    Property DBConn() As VistaDBConnection

    ReadOnly Property DataGrid() As KryptonDataGridView
    Sub ShowViewer()
    Sub UpdateViewer()
    Sub DeleteViewer()
    Sub FocusOnFirstItem()
End Interface
