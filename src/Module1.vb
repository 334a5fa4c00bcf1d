''' <summary>
''' Holds the program's shared settings as public fields: music player, logging, a command to run at
''' the alarm, keys to send, the playlist and an override song and time. NumberedPlaylist formats
''' that playlist. PowerManagement keeps the system and display awake, and later restores normal
''' power saving.
''' </summary>
Module Module1

Public strSavedMusicPlayer As String
Public strLog As String
Public strRunCommandAtAlarm As String
Public strRunCommandCmdLineArguments As String
''' <summary>
''' The playlist is 1-based: slots 1 to intPlaylistCount are used, slot 0 is not, and the count must
''' stay at or below 16.
''' </summary>
Public strPlayList(16) As String
Public strSendKeys As String
Public intSendKeysDelay As Integer
Public intPlaylistCount As Integer
Public intOverrideTime As Integer
Public strOverrideSong As String

Public blnOverrideSong As Boolean
Public blnLogOn As Boolean
Public blnRunCommandAtAlarm As Boolean
Public blnRunCommandStopAtExit As Boolean

''' <summary>
''' The playlist, one numbered line a file, as the playlist forms show it.
''' </summary>
Public Function NumberedPlaylist() As String
    Dim i As Integer
    Dim strTemp As String = ""

    ' When intPlaylistCount is 0, the loop is skipped and an empty string is returned.
    For i = 1 To intPlaylistCount
        ' Single-digit numbers get two leading spaces: 9 gives "  9)   " and 10 gives "10)   ".
        If i < 10 Then
            strTemp &= "  "
        End If
        strTemp &= i.ToString & ")   " & strPlayList(i) & vbNewLine
    Next
    Return strTemp
End Function


Public Class PowerManagement

    ''' <summary>
    ''' The private constructor prevents instances, so only the shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub

    Private Class NativeMethods
        ' Import SetThreadExecutionState from kernel32.
        Friend Declare Function SetThreadExecutionState Lib "kernel32" (ByVal esFlags As EXECUTION_STATE) As EXECUTION_STATE
    End Class

    <Flags()> _
    Public Enum EXECUTION_STATE As Integer
        ES_CONTINUOUS = &H80000000
        ES_USER_PRESENT = &H4
        ES_DISPLAY_REQUIRED = &H2
        ES_SYSTEM_REQUIRED = &H1
    End Enum

    Public Shared Function DisablePowerSaving() As EXECUTION_STATE
        ' ES_CONTINUOUS makes these flags last for the thread until the next call;
        ' EnablePowerSaving passes ES_CONTINUOUS alone to clear them.
        Return NativeMethods.SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS Or EXECUTION_STATE.ES_SYSTEM_REQUIRED Or EXECUTION_STATE.ES_DISPLAY_REQUIRED)
    End Function

    Public Shared Function EnablePowerSaving() As EXECUTION_STATE
        Return NativeMethods.SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS)
    End Function

End Class


End Module
