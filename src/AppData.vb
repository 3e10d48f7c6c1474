Public MustInherit Class AppObject
    ''' <summary>
    ''' The object identifier
    ''' </summary>
    Public MustOverride ReadOnly Property ID() As Integer

    ''' <summary>
    ''' Deletes the current object from the db
    ''' </summary>
    Public MustOverride Sub Delete()

    ''' <summary>
    ''' Updates the current object into the db
    ''' </summary>
    Public MustOverride Sub Update()
End Class

Public MustInherit Class AppObjects


    ''' <summary>
    ''' Updates the collection of objects from the Db
    ''' </summary>
    Public MustOverride Sub GetObjects()

    Public Overridable ReadOnly Property DeleteWarningString() As String
        Get
            Return ""

        End Get
    End Property
    ''' <summary>
    ''' Deletes an object from the db, typically inappropriate this is likely to be done on a child class
    ''' </summary>
    ''' <param name="id">the id of the object to delete</param>
    Public MustOverride Sub DeleteObject(ByVal id As Integer)

    ''' <summary>
    ''' The item at position i
    ''' </summary>
    Default Public MustOverride ReadOnly Property Item(ByVal i As Integer) As AppObject

    ''' <summary>
    ''' Gets the collection of Objects
    ''' </summary>
    Public MustOverride ReadOnly Property Items() As ArrayList

    ''' <summary>
    ''' Gets the number of objects in the collection
    ''' </summary>
    ''' <returns>number of objects in the collection</returns>
    ''' <remarks>used in conjunction with myObjects.Item(x) to iterate through the collection.</remarks>
    Public MustOverride ReadOnly Property Count() As Integer


End Class
