Imports System.Runtime.InteropServices


Friend Module Module1
    ''' <summary>
    ''' Slide sensitivity in pixels, matching the "Slide Sensitive(px)" caption.
    ''' </summary>
    Public intSlideSens As Integer = 80
#Region "System Libraries"
    Public Declare Function WCE_PlaySound Lib "CoreDll.dll" Alias "PlaySound" ( _
                                             ByVal szSound As String, _
                                             ByVal hMod As IntPtr, ByVal flags As Integer) As Integer
    ''' <summary>
    ''' Same PlaySound entry point for sounds held in memory: use it with SND_MEMORY and a byte
    ''' array holding the whole wave file.
    ''' </summary>
    Public Declare Function WCE_PlaySoundBytes Lib "CoreDll.dll" Alias "PlaySound" ( _
                                             ByVal szSound() As Byte, _
                                             ByVal hMod As IntPtr, ByVal flags As Integer) As Integer

    Public Const KEYEVENTF_SILENT As Integer = 4
    Public Const VK_MBUTTON As Integer = 4
    Public Declare Sub keybd_event Lib "coredll" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlag As Integer, ByVal dwExtraInfo As Integer)

    ''' <summary>
    ''' Bit values for the PlaySound flags argument, combined with Or, e.g. SND_FILENAME Or
    ''' SND_ASYNC = &amp;H20001.
    ''' </summary>
    Public Enum Flags As Integer
        SND_SYNC = &H0 ' Sounds play synchronously (default)
        SND_ASYNC = &H1 ' Sounds play asynchronously
        SND_NODEFAULT = &H2 ' No default sound event
        SND_MEMORY = &H4 ' lpSound points to a memory file
        SND_LOOP = &H8 ' Sounds will loop until stopped by PlaySound(Nothing, 0, 0)
        SND_NOSTOP = &H10 ' Do not stop other sounds
        SND_NOWAIT = &H2000 ' Return now whether the sound has stopped playing or not
        SND_ALIAS = &H10000 ' szSound is an alias for an entry in the registry
        ''' <summary>
        ''' &amp;H110000 already includes the SND_ALIAS bit &amp;H10000.
        ''' </summary>
        SND_ALIAS_ID = &H110000 ' szSound is a pre-defined Sound Event ID
        SND_FILENAME = &H20000 ' szSound is a path to a sound file
        ''' <summary>
        ''' &amp;H40004 already includes the SND_MEMORY bit &amp;H4.
        ''' </summary>
        SND_RESOURCE = &H40004 ' szSound is a resource name in the executable
    End Enum

    Public strWavFile As String
    Public strWavFile2 As String
    Public blUseSound As Boolean = True
    Public blTapSlide As Boolean = False
    Public blLapNotify As Boolean = True ' laptime notify sound(pre)
    Public blLapSound As Boolean = True
    Public blVibrate As Boolean = False ' laptime notify withVibration
    Public blSwVibrate As Boolean = False ' sw notify withVibration
    ''' <summary>
    ''' Pre-alert lead time in seconds before the lap, matching the "Pre Alert Time(sec)" caption.
    ''' </summary>
    Public intLapNotifyTime As Integer = 10
    Public blDisableSuspend As Boolean = True
#End Region


#Region "language"
    ''' <summary>
    ''' Default English captions, kept as public fields so other text can be assigned at run time.
    ''' </summary>
    Public strL_Start As String = "Start"
    Public strL_Stop As String = "Stop"
    Public strL_Reset As String = "Reset"
    Public strL_BestLap As String = "Best Lap"
    Public strL_Return As String = "Return"
    'option dialog
    Public strL_OK As String = "OK"
    Public strL_Can As String = "Cancel"
    Public strL_UseButtonSound As String = "Use Button Sound"
    Public strL_WavFile As String = "Wav File"
    Public strL_UseNotifyAlert As String = "Use Notify Alert"
    Public strL_PreAlertTime As String = "Pre Alert Time(sec)"
    Public strL_UseAlertSound As String = "Use Alert Sound"
    Public strL_withVibration As String = "with Vibration"
    Public strL_OneTapToSlide As String = "One Tap to Slide"
    Public strL_SlideSensitive As String = "Slide Sensitive(px)"
    Public strL_DisableSuspend As String = "Disable suspend during time-keeping"
    'top form
    Public strL_PilotsName As String = "Pilot's Name"
    Public strL_Button1 As String = "Button1"
    Public strL_Button2 As String = "Button2"
    Public strL_Button3 As String = "Button3"
    Public strL_Button4 As String = "Button4"
    Public strL_NoLaptime As String = "No Laptime"
    Public strL_Lap As String = "Lap"
    Public strL_Delete As String = "Delete"

#End Region

End Module
