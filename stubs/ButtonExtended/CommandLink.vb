' Stand-in for the ButtonExtended control library, which no package registry serves: a Button
' that asks Windows for the command link style. Mono draws it as a plain button.
Public Class CommandLink
    Inherits System.Windows.Forms.Button

    Private Const BS_COMMANDLINK As Integer = &HE

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim params As System.Windows.Forms.CreateParams = MyBase.CreateParams
            params.Style = params.Style Or BS_COMMANDLINK
            Return params
        End Get
    End Property
End Class
