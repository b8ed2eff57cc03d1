''' <summary>
''' Material and MaterialManagerCell start with props set to Nothing. Each add creates the list or
''' appends to its end, in call order. The asserts also fix the ToString forms: name, tab, value for
''' a property; "name (id)" for a material; and "from -&gt; to" for a cell.
''' </summary>
Public Class ClassesTests

    <Fact>
    Sub MaterialPropertiesGrowFromNothingInOrder()
        Dim steel As New Material(12, "Steel")
        ' Nothing, not an empty list, until the first property is added; callers check for it
        ' before looping.
        Assert.Null(steel.props)
        steel.AddMaterialProperty(New MaterialPropery("density", "7850"))
        steel.AddMaterialProperty(New MaterialPropery("friction", "0.6"))
        steel.AddMaterialProperty(New MaterialPropery("finish", "brushed"))

        Assert.Equal(New String() {"density" & vbTab & "7850", "friction" & vbTab & "0.6", "finish" & vbTab & "brushed"},
                     steel.props.Select(Function(p) p.ToString()))
        Assert.Equal("Steel (12)", steel.ToString())
    End Sub

    <Fact>
    Sub CellPropertiesGrowFromNothingInOrder()
        Dim cell As New MaterialManagerCell(3, 7)
        Assert.Null(cell.props)
        cell.AddCellProperty(New CellProperty("clonedFrom", "Steel"))
        cell.AddCellProperty(New CellProperty("weight", "2"))

        Assert.Equal(New String() {"clonedFrom" & vbTab & "Steel", "weight" & vbTab & "2"}, cell.props.Select(Function(p) p.ToString()))
        ' The first constructor argument is the source id and the second the target id.
        Assert.Equal("3 -> 7", cell.ToString())
    End Sub

End Class
