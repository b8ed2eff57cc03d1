' WinForms under Mono is not safe for forms made on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class DialogTests

    ''' <summary>
    ''' Fills the dialog from a ListBox of materials, as its caller does.
    ''' </summary>
    Shared Function MaterialForm(ByVal ParamArray mats As Material()) As NewMaterialForm
        Dim masterMats As New ListBox()
        masterMats.Items.AddRange(mats)
        Dim f As New NewMaterialForm()
        f.FillMaterialList(masterMats)
        Return f
    End Function

    <Fact>
    Sub CreateNeedsAMaterialAWholeNumberIdAndANameOfTwoCharacters()
        Dim steel As New Material(12, "Steel")
        Using f As NewMaterialForm = MaterialForm(steel, New Material(7, "Wood"))
            ' The list shows each material through its ToString.
            Assert.Equal(New Object() {steel.ToString(), "Wood (7)"}, f.lbxMats.Items.Cast(Of Object)().Select(Function(m) m.ToString()))
            f.tbxNewMatName.Text = "Stainless"
            ' A name alone is not enough; Create also needs a selected material.
            Assert.False(f.btnCreate.Enabled)

            f.lbxMats.SelectedIndex = 0
            Assert.True(f.btnCreate.Enabled)
            ' Selecting a material fills in a proposed ID of 9100.
            Assert.Equal(9100, f.NewMatID)
            Assert.Equal("Stainless", f.NewMatName)
            Assert.Same(steel, f.OriginalMaterial)

            ' "12a" does not parse as a whole number, so Create is turned off.
            f.tbxMatID.Text = "12a"
            Assert.False(f.btnCreate.Enabled)
            f.tbxMatID.Text = "9101"
            Assert.True(f.btnCreate.Enabled)
            Assert.Equal(9101, f.NewMatID)
            ' A one-letter name is too short.
            f.tbxNewMatName.Text = "S"
            Assert.False(f.btnCreate.Enabled)
        End Using
    End Sub

    <Fact>
    Sub OkNeedsBothPropertyFieldsAlsoWhenSetInCode()
        Using f As New NewPropertyForm()
            Assert.False(f.Button1.Enabled)
            ' Setting the properties in code counts just as typing does, so the button is enabled
            ' only once both are filled.
            f.NewPropertyName = "density"
            Assert.False(f.Button1.Enabled)
            f.NewPropertyValue = "7850"
            Assert.True(f.Button1.Enabled)
            ' Clearing either field again disables OK.
            f.tbxPropertyName.Text = ""
            Assert.False(f.Button1.Enabled)
        End Using
    End Sub

End Class
