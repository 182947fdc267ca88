Namespace Registration_Form
    Module Program
        Sub Main()
            ' Runs the message loop until the registration window is closed.
            Application.Run(New frmRegistrationForm())
        End Sub
    End Module
End Namespace
