''' <summary>
''' Dialog for picking an existing material and entering a new id and name. FillMaterialList copies
''' the caller's materials into the form's own list. Each edit or selection rechecks whether Create
''' may be pressed, and the caller reads the choices through the read-only properties.
''' </summary>
Public Class NewMaterialForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Sub FillMaterialList(ByVal masterMats As ListBox)
        lbxMats.Items.Clear()
        Dim m As Material
        ' Each item is cast to Material, so the source list may hold only Material objects.
        For Each m In masterMats.Items
            lbxMats.Items.Add(m)
        Next
    End Sub


    Private Sub tbxNewMatName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxNewMatName.TextChanged
        SetCreateEnabled()
    End Sub

    Private Sub lbxMats_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxMats.SelectedIndexChanged
        SetCreateEnabled()
    End Sub

    Private Sub tbxMatID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxMatID.TextChanged
        SetCreateEnabled()
    End Sub

    Sub SetCreateEnabled()
        ' Create needs a selected material, an id that CInt accepts and a name of at least two
        ' characters; a CInt exception marks the id as invalid.
        Dim canCreate As Boolean = lbxMats.SelectedIndex <> -1
        Try
            Dim testint As Integer = CInt(tbxMatID.Text)
        Catch ex As Exception
            canCreate = False
        End Try
        If tbxNewMatName.Text.Length < 2 Then canCreate = False
        btnCreate.Enabled = canCreate
    End Sub

    ReadOnly Property NewMatID() As Integer
        Get
            ' Throws if the text is not a number, so read this only after Create was enabled.
            Return CInt(tbxMatID.Text)
        End Get
    End Property

    ReadOnly Property NewMatName() As String
        Get
            Return tbxNewMatName.Text
        End Get
    End Property

    ReadOnly Property OriginalMaterial() As Material
        Get
            Return CType(lbxMats.SelectedItem, Material)
        End Get
    End Property

End Class
