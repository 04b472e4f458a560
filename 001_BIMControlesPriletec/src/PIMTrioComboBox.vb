Partial Class PIMTrioComboBox

    ''' <summary>
    ''' Adds nothing beyond the standard ComboBox behaviour.
    ''' </summary>
    Sub New()

        ' Llamada necesaria al Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

End Class
