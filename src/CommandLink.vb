Class CommandLink
    Inherits Button
    ' BS_COMMANDLINK turns the button into a Windows command link.
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = cp.Style Or &HE
            Return cp
        End Get
    End Property
End Class
