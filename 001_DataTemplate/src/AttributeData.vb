''' <summary>
''' Base of the templates whose columns A1, A2, ... are held as Attribute1, Attribute2, ...;
''' Data(i) and setData(i) reach them by number, the way the data classes loop over the columns.
''' </summary>
Public MustInherit Class AttributeData

    ReadOnly Property Data(ByVal i As Integer) As Object
        Get
            Return Me.GetType().GetProperty("Attribute" & i).GetValue(Me, Nothing)
        End Get
    End Property

    ''' <summary>
    ''' A DBNull column gives the attribute its default: "" for text, 0 for numbers.
    ''' </summary>
    WriteOnly Property setData(ByVal i As Integer) As Object
        Set(ByVal value As Object)
            Dim p = Me.GetType().GetProperty("Attribute" & i)
            If IsDBNull(value) OrElse value Is Nothing Then value = If(p.PropertyType Is GetType(String), "", 0)
            p.SetValue(Me, Convert.ChangeType(value, p.PropertyType), Nothing)
        End Set
    End Property

End Class
