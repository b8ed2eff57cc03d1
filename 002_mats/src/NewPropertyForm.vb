''' <summary>
''' Dialog for entering a property name and value; its button is enabled only while both boxes hold
''' text, and the caller presets or reads both values through the properties.
''' </summary>
Public Class NewPropertyForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub tbxPropertyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxPropertyName.TextChanged
        CheckOK()
    End Sub

    Private Sub tbxPropertyValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxPropertyValue.TextChanged
        CheckOK()
    End Sub

    Sub CheckOK()
        ' Both lengths are always evaluated, and either box being empty disables the button.
        Button1.Enabled = tbxPropertyValue.Text.Length > 0 And tbxPropertyName.Text.Length > 0
    End Sub

    Public Property NewPropertyName() As String
        Get
            Return tbxPropertyName.Text
        End Get
        Set(ByVal Value As String)
            ' Setting the text raises TextChanged when it differs, so presetting a value also
            ' rechecks the button.
            tbxPropertyName.Text = Value
        End Set
    End Property

    Public Property NewPropertyValue() As String
        Get
            Return tbxPropertyValue.Text
        End Get
        Set(ByVal Value As String)
            tbxPropertyValue.Text = Value
        End Set
    End Property
End Class
