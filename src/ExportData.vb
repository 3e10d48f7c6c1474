''' <summary>
''' Columns come from properties of the given type that carry Exportable attributes, and a
''' row's cells follow GetProperties order with one cell per matched property.
''' </summary>
Public Class ExportData
    Private mExportItemList As New List(Of ExportDataItem)
    Private mObjectType As Type

    Public ReadOnly Property ExportItemList() As List(Of ExportDataItem)
        Get
            Return mExportItemList
        End Get
    End Property
    Public Sub New(ByVal objType As Type)
        mObjectType = objType
        Dim mi() As System.Reflection.MemberInfo
        mi = objType.GetProperties
        For Each m As System.Reflection.MemberInfo In mi
            ' Each Exportable attribute on a property, inherited ones included, adds one column;
            ' other attributes are passed over.
            For Each attr As Object In m.GetCustomAttributes(GetType(Exportable), True)
                Dim edi As ExportDataItem
                Dim exattrib As Exportable = DirectCast(attr, Exportable)
                edi.DisplayName = exattrib.DisplayName
                edi.Format = exattrib.Format
                ' Rows match on this attribute value, so it must equal the property's own name
                ' for the column to get cells.
                edi.PropertyName = exattrib.PropertyName
                edi.Export = True
                mExportItemList.Add(edi)
            Next
        Next

    End Sub
    Public Sub AddItem(ByVal edi As ExportDataItem)
        mExportItemList.Add(edi)
    End Sub
    Public Sub SetItemValue(ByVal displayName As String, ByVal enabled As Boolean)
        For i As Integer = 0 To mExportItemList.Count - 1
            Dim edi As ExportDataItem = mExportItemList(i)
            ' Only the first item with this display name changes; any duplicates keep their
            ' setting. The item is a copy, so it is stored back.
            If edi.DisplayName = displayName Then
                edi.Export = enabled
                mExportItemList(i) = edi
                Exit For
            End If
        Next
    End Sub
    Public Sub ExportToCSV(ByVal fileName As String, _
                           ByVal svc As StatViewCollection)
        ' Creates the file, or overwrites an existing one. Using closes it on an error too.
        Using myfilestream As New System.IO.StreamWriter(fileName)
            For Each expItem As ExportDataItem In mExportItemList
                ' Every ticked column's cell is followed by a comma, so the columns Name and Total
                ' give "Name","Total", with a trailing comma; an unticked column is left out.
                If expItem.Export Then myfilestream.Write("""" & expItem.DisplayName & """" & ",")
            Next
            myfilestream.Write(vbCrLf)
            For Each stview As StatView In svc.StatItems
                Dim pi() As System.Reflection.PropertyInfo
                ' Each item must be an instance of the type given to the constructor, or GetValue
                ' throws.
                pi = mObjectType.GetProperties()
                For Each p As System.Reflection.PropertyInfo In pi
                    For Each expItem As ExportDataItem In mExportItemList
                        If p.Name = expItem.PropertyName Then
                            If Not expItem.Export Then Exit For
                            Dim val As Object = p.GetValue(stview, Nothing)
                            If Not val Is Nothing Then
                                myfilestream.Write("""" & val.ToString().Replace("""", """""") & """" & ",")
                            Else
                                ' A Nothing value still writes an empty quoted cell, so later
                                ' cells stay in their columns.
                                myfilestream.Write("""" & "" & """" & ",")
                            End If
                            Exit For
                        End If
                    Next
                Next
                myfilestream.Write(vbCrLf)
            Next
            ' End Using flushes the buffered text to disk and closes the file.
        End Using
    End Sub
    Public Sub ExportToCSV(ByVal fileName As String, _
                          ByVal obj As AppObjects)
        Using myfilestream As New System.IO.StreamWriter(fileName)
            For Each expItem As ExportDataItem In mExportItemList
                If expItem.Export Then myfilestream.Write("""" & expItem.DisplayName & """" & ",")
            Next
            myfilestream.Write(vbCrLf)
            For Each appObj As AppObject In obj.Items
                Dim pi() As System.Reflection.PropertyInfo
                pi = mObjectType.GetProperties()
                For Each p As System.Reflection.PropertyInfo In pi
                    For Each expItem As ExportDataItem In mExportItemList
                        If p.Name = expItem.PropertyName Then
                            If expItem.Export Then myfilestream.Write("""" & p.GetValue(appObj, Nothing).ToString().Replace("""", """""") & """" & ",")
                            Exit For
                        End If
                    Next

                Next
                myfilestream.Write(vbCrLf)
            Next
        End Using
    End Sub
End Class
