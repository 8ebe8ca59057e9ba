' Stand-in for the third-party SimpleUSB component, which can't be had here. It has only the members
' the program calls, and behind them the emulated radio of Radio.vb instead of a USB device.
Imports System.ComponentModel
Imports System.Threading

Namespace SimpleUSB

    Public Class SimpleUSB
        Inherits Component

        Public Event onDeviceConnect()
        Public Event onDeviceDisconnect()

        Private context As SynchronizationContext

        Public Property GUID As Guid

        Public Sub OpenConnection()
            context = If(SynchronizationContext.Current, New SynchronizationContext())
            Radio.Current.Attach(Me)
            PostConnect()
        End Sub

        Public Sub CloseConnection()
            Radio.Current.Detach(Me)
        End Sub

        ''' <summary>Hands the first length bytes of buffer to the radio at once.</summary>
        Public Sub WriteData(ByVal endpoint As Integer, ByVal buffer As Byte(), ByVal length As Integer)
            Dim command(7) As Byte
            Array.Copy(buffer, command, Math.Min(length, 8))
            Radio.Current.Receive(command)
        End Sub

        ''' <summary>Fills the caller's buffer with the radio's last reply.</summary>
        Public Sub ReadBulkEndpoint(ByVal endpoint As Integer, ByVal buffer As Byte(), ByVal length As Integer)
            Array.Copy(Radio.Current.Reply, buffer, Math.Min(length, 8))
        End Sub

        ' Events are posted to the thread that opened the connection, never raised inside WriteData.
        Friend Sub PostConnect()
            context.Post(Sub(state) RaiseEvent onDeviceConnect(), Nothing)
        End Sub

        Friend Sub PostDisconnect()
            context.Post(Sub(state) RaiseEvent onDeviceDisconnect(), Nothing)
        End Sub

    End Class

End Namespace
