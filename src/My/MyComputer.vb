Imports System.Runtime.InteropServices

Namespace My

    ''' <summary>
    ''' My.Computer with a keyboard whose CapsLock reads the key's real state: Mono's Visual Basic
    ''' run-time answers it with a constant False. And a network whose DownloadFile shows no
    ''' progress dialog: Mono's run-time throws NullReferenceException building that dialog.
    ''' </summary>
    Partial Friend Class MyComputer

        Private ReadOnly LockKeyboard As New MyKeyboard
        Private ReadOnly PlainNetwork As New MyNetwork

        Public Shadows ReadOnly Property Keyboard As MyKeyboard
            Get
                Return LockKeyboard
            End Get
        End Property

        Public Shadows ReadOnly Property Network As MyNetwork
            Get
                Return PlainNetwork
            End Get
        End Property
    End Class

    Friend Class MyNetwork
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        ''' <summary>
        ''' The run-time's own download, always without its progress dialog (showUI is not used).
        ''' </summary>
        Public Shadows Sub DownloadFile(address As Uri, destinationFileName As String, networkCredentials As Net.ICredentials, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, networkCredentials, False, connectionTimeout, overwrite)
        End Sub
    End Class

    Friend Class MyKeyboard
        Inherits Global.Microsoft.VisualBasic.Devices.Keyboard

        ''' <summary>
        ''' Windows answers Control.IsKeyLocked; Mono on X11 does not (always False), so there the X
        ''' server's Lock modifier tells. Where neither can be asked, False.
        ''' </summary>
        Public Shadows ReadOnly Property CapsLock As Boolean
            Get
                If Control.IsKeyLocked(Keys.CapsLock) Then Return True
                Try
                    Dim display = XOpenDisplay(IntPtr.Zero)
                    If display = IntPtr.Zero Then Return False
                    Dim root, child As IntPtr, rootX, rootY, winX, winY As Integer, mask As UInteger
                    XQueryPointer(display, XDefaultRootWindow(display), root, child, rootX, rootY, winX, winY, mask)
                    XCloseDisplay(display)
                    Return (mask And LockMask) <> 0
                Catch ex As Exception
                    Return False
                End Try
            End Get
        End Property

        Private Const LockMask As UInteger = 2

        <DllImport("libX11.so.6")>
        Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
        End Function

        <DllImport("libX11.so.6")>
        Private Shared Function XDefaultRootWindow(display As IntPtr) As IntPtr
        End Function

        <DllImport("libX11.so.6")>
        Private Shared Function XQueryPointer(display As IntPtr, window As IntPtr, ByRef root As IntPtr, ByRef child As IntPtr, ByRef rootX As Integer, ByRef rootY As Integer, ByRef winX As Integer, ByRef winY As Integer, ByRef mask As UInteger) As Boolean
        End Function

        <DllImport("libX11.so.6")>
        Private Shared Function XCloseDisplay(display As IntPtr) As Integer
        End Function
    End Class
End Namespace
