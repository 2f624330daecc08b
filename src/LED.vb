''' <summary>
''' Wraps two native LED functions from coredll.dll: one asks how many notification LEDs the device
''' reports, the other puts one LED into the off, on or blink state. GetLedCount returns 0 whenever
''' the native query fails. SetLedStatus fills in only the LED number and mode and ignores the
''' native call's Boolean result.
''' </summary>
Public Class LED

#Region "DLL definitions"
    'Device Information
    Private Const NLED_COUNT_INFO_ID As Integer = 0
    Private Declare Function NLedGetDeviceInfo Lib "coredll.dll" (ByVal nID As Integer, ByRef pOutput As NLED_COUNT_INFO) As Boolean

    'Unit settings
    Private Const NLED_SETTINGS_INFO_ID As Integer = 2
    Private Declare Function NLedSetDevice Lib "coredll.dll" (ByVal nID As Integer, ByRef pInput As NLED_SETTINGS_INFO) As Boolean

    Private Structure NLED_COUNT_INFO
        Public cLeds As Integer
    End Structure

    ''' <summary>
    ''' Field order matters because the structure is handed to native code by reference.
    ''' </summary>
    Private Structure NLED_SETTINGS_INFO
        Public LedNum As UInteger
        Public OffOnBlink As UInteger
        Public TotalCycleTime As Integer
        Public OnTime As Integer
        Public OffTime As Integer
        Public MetaCycleOn As Integer
        Public MetaCycleOff As Integer
    End Structure

#End Region

    Public Enum Status
        OFF = 0
        [ON] = 1
        BLINK = 2
    End Enum

    Public Function GetLedCount() As Integer
        Dim LedInfo As NLED_COUNT_INFO
        Dim LedCount As Integer
        LedCount = 0
        If NLedGetDeviceInfo(NLED_COUNT_INFO_ID, LedInfo) Then
            LedCount = LedInfo.cLeds
        End If
        Return LedCount
    End Function

    Public Sub SetLedStatus(ByVal wLed As Integer, ByVal wStatus As Status)
        Dim LedInfo As NLED_SETTINGS_INFO
        ' Convert.ToUInt32 throws an OverflowException for a negative LED number, before the
        ' native call is reached.
        LedInfo.LedNum = Convert.ToUInt32(wLed)
        ' The Status values 0, 1 and 2 are passed straight through as the OffOnBlink mode, and the
        ' timing fields are left at zero.
        LedInfo.OffOnBlink = Convert.ToUInt32(wStatus)

        NLedSetDevice(NLED_SETTINGS_INFO_ID, LedInfo)
    End Sub

End Class
