Namespace My

    ''' <summary>
    ''' My.Computer with a keyboard whose CapsLock reads the key's real state: Mono's Visual Basic
    ''' run-time answers it with a constant False.
    ''' </summary>
    Partial Friend Class MyComputer

        Private ReadOnly LockKeyboard As New MyKeyboard

        Public Shadows ReadOnly Property Keyboard As MyKeyboard
            Get
                Return LockKeyboard
            End Get
        End Property
    End Class

    Friend Class MyKeyboard
        Inherits Global.Microsoft.VisualBasic.Devices.Keyboard

        Public Shadows ReadOnly Property CapsLock As Boolean
            Get
                Return Control.IsKeyLocked(Keys.CapsLock)
            End Get
        End Property
    End Class
End Namespace
