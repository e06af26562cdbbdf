Imports System.Runtime.InteropServices

''' <summary>
''' Keeps the machine awake while a cart run goes on. Where kernel32's SetThreadExecutionState
''' does not exist (Mono on Linux) both calls do nothing; neither ever throws.
''' </summary>
Public Module PowerManagement
    Private Const ES_CONTINUOUS As UInteger = &H80000000UI
    Private Const ES_SYSTEM_REQUIRED As UInteger = &H1UI
    Private Const ES_DISPLAY_REQUIRED As UInteger = &H2UI

    <DllImport("kernel32.dll")>
    Private Function SetThreadExecutionState(esFlags As UInteger) As UInteger
    End Function

    Public Sub DisablePowerSaving()
        SetState(ES_CONTINUOUS Or ES_SYSTEM_REQUIRED Or ES_DISPLAY_REQUIRED)
    End Sub

    Public Sub EnablePowerSaving()
        SetState(ES_CONTINUOUS)
    End Sub

    Private Sub SetState(esFlags As UInteger)
        Try
            SetThreadExecutionState(esFlags)
        Catch ex As Exception
        End Try
    End Sub
End Module
