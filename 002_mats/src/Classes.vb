''' <summary>
''' Holds plain data: a material with an id, a name and name/value properties, and a cell that joins
''' a source id to a destination id and has its own name/value properties. Each ToString gives the
''' text shown when the object is listed.
''' </summary>
Public Class Material

    Public id As Integer
    Public name As String
    ''' <summary>
    ''' Stays Nothing until the first property is added.
    ''' </summary>
    Public props As MaterialPropery() = Nothing

    Sub New(ByVal _id As Integer, ByVal _name As String)
        id = _id
        name = _name
    End Sub

    Public Overrides Function ToString() As String
        ' For example, name Steel with id 4 shows as "Steel (4)".
        Return name & " (" & id.ToString() & ")"
    End Function

    Public Function AddMaterialProperty(ByVal nprop As MaterialPropery) As Boolean
        Dim plen As Integer = 0
        ' With props Nothing, plen is 0 and ReDim creates a one-slot array; with three entries,
        ' plen is 3, the array grows to four and the new property lands at index 3.
        If props Is Nothing = False Then plen = props.Length
        ReDim Preserve props(plen)
        props(plen) = nprop
    End Function


End Class

Public Class MaterialPropery
    Public name As String
    Public value As String

    Sub New(ByVal _name As String, ByVal _val As String)
        name = _name
        value = _val
    End Sub

    Overrides Function ToString() As String
        Return name & vbTab & value
    End Function

End Class

Public Class MaterialManagerCell
    Public srcId As Integer
    Public dstId As Integer
    Public props As CellProperty() = Nothing

    Sub New(ByVal src As Integer, ByVal dst As Integer)
        srcId = src
        dstId = dst
    End Sub

    Public Function AddCellProperty(ByVal nprop As CellProperty) As Boolean
        Dim plen As Integer = 0
        ' Grows the array the same way as AddMaterialProperty, adding one slot at the end on each
        ' call.
        If props Is Nothing = False Then plen = props.Length
        ReDim Preserve props(plen)
        props(plen) = nprop

    End Function

    Overrides Function ToString() As String
        Return srcId.ToString() & " -> " & dstId.ToString()
    End Function

End Class

Public Class CellProperty
    Public name As String
    Public value As String

    Sub New(ByVal _name As String, ByVal _val As String)
        name = _name
        value = _val
    End Sub

    Overrides Function ToString() As String
        Return name & vbTab & value
    End Function


End Class
