''' <summary>
''' The caller's part, as the materials tool's main window would do it: a list of materials, a new
''' material cloned from one of them with NewMaterialForm, one more property from NewPropertyForm,
''' and a cell from the original to the new material. The results are shown by their ToString forms.
''' </summary>
Module Example

    Sub Main()
        Dim steel As New Material(12, "Steel")
        steel.AddMaterialProperty(New MaterialPropery("density", "7850"))
        steel.AddMaterialProperty(New MaterialPropery("friction", "0.6"))
        Dim wood As New Material(7, "Wood")
        wood.AddMaterialProperty(New MaterialPropery("density", "600"))
        Dim masterMats As New ListBox()
        masterMats.Items.AddRange(New Object() {steel, wood, New Material(3, "Glass")})

        Dim matForm As New NewMaterialForm()
        matForm.FillMaterialList(masterMats)
        If matForm.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Dim original As Material = matForm.OriginalMaterial
        Dim newMat As New Material(matForm.NewMatID, matForm.NewMatName)
        If original.props IsNot Nothing Then
            For Each prop As MaterialPropery In original.props
                newMat.AddMaterialProperty(prop)
            Next
        End If

        Dim propForm As New NewPropertyForm()
        If propForm.ShowDialog() = DialogResult.OK Then
            newMat.AddMaterialProperty(New MaterialPropery(propForm.NewPropertyName, propForm.NewPropertyValue))
        End If

        Dim cell As New MaterialManagerCell(original.id, newMat.id)
        cell.AddCellProperty(New CellProperty("clonedFrom", original.name))

        Dim report As String = newMat.ToString() & vbCrLf
        If newMat.props IsNot Nothing Then
            For Each prop As MaterialPropery In newMat.props
                report &= prop.ToString() & vbCrLf
            Next
        End If
        report &= cell.ToString() & vbCrLf & cell.props(0).ToString()
        Console.WriteLine(report)
        MessageBox.Show(report, "New material")
    End Sub

End Module
