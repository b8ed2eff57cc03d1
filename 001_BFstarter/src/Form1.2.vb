Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Forms Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

End Class
