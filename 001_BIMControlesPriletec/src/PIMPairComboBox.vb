''' <summary>
''' Designer-backed combo box; construction only runs InitializeComponent.
''' </summary>
Friend Class PIMPairComboBox

    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

End Class
