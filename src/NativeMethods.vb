''' <summary>
''' Declares the Windows multimedia MIDI-input calls and the user32 keyboard call that the form
''' uses. The form counts the input devices and reads each one's name through MIDIINCAPS. It opens a
''' device with a MidiInProc callback, then starts, stops and closes it by handle. It turns
''' controller messages into key presses with keybd_event. The constants are the winmm message code
''' for short MIDI data, the flag that makes midiInOpen call a function, and the key-release flag.
''' </summary>
Module NativeMethods

    Public Const MIM_DATA As Integer = &H3C3
    Public Const CALLBACK_FUNCTION As Integer = &H30000
    Public Const KEYEVENTF_KEYUP As Integer = &H2

    ''' <summary>
    ''' The Ansi layout matches the "A" entry point aliased below, so the device name is read as a
    ''' fixed buffer of 32 single-byte characters.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
    Public Structure MIDIINCAPS
        Public wMid As Short
        Public wPid As Short
        Public vDriverVersion As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public szPname As String
        Public dwSupport As Integer
    End Structure

    ''' <summary>
    ''' winmm calls this for each input event, and dwParam1 carries the packed short message when
    ''' wMsg is MIM_DATA.
    ''' </summary>
    Public Delegate Sub MidiInProc(hMidiIn As IntPtr, wMsg As Integer, dwInstance As IntPtr, dwParam1 As IntPtr, dwParam2 As IntPtr)

    Public Declare Function midiInGetNumDevs Lib "winmm.dll" () As Integer
    Public Declare Function midiInGetDevCaps Lib "winmm.dll" Alias "midiInGetDevCapsA" (uDeviceID As IntPtr, ByRef lpMidiInCaps As MIDIINCAPS, cbMidiInCaps As Integer) As Integer
    Public Declare Function midiInOpen Lib "winmm.dll" (ByRef lphMidiIn As IntPtr, uDeviceID As Integer, dwCallback As MidiInProc, dwInstance As IntPtr, dwFlags As Integer) As Integer
    Public Declare Function midiInStart Lib "winmm.dll" (hMidiIn As IntPtr) As Integer
    Public Declare Function midiInStop Lib "winmm.dll" (hMidiIn As IntPtr) As Integer
    Public Declare Function midiInClose Lib "winmm.dll" (hMidiIn As IntPtr) As Integer
    Public Declare Sub keybd_event Lib "user32.dll" (bVk As Byte, bScan As Byte, dwFlags As Integer, dwExtraInfo As IntPtr)
End Module
