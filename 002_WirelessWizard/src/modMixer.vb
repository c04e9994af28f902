' Reads and sets Windows audio mixer levels and mute switches through winmm. GetVolumeOld and
' SetVolumeOld open mixer 0 for a single call, find the speaker volume control with
' GetVolumeControl and write it with SetVolumeControl, all in the device's raw units. The other
' path starts with OpenMixer, which opens a chosen device into the shared hMixerHandle and caches
' seven volume and seven mute controls in uMixerControls. SetVolume, GetVolume, SetMute and
' GetMute then use that handle and cache through SetControlValue and GetControlValue until
' CloseMixer clears the handle. Each buffer handed to the API is allocated per call and freed
' before the function returns.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Public Class modMixer
	'Mixer declarations
	'Description    :Control PC volume.
	
	'**************************************
	' Windows API/Global Declarations for :Control PC volume
	'**************************************

    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)>
	Public Structure MIXERCAPS
		''' <summary>
		''' Fields follow the winmm MIXERCAPS order; szPname is marshalled inline as a fixed Ansi
		''' buffer of MAXPNAMELEN characters.
		''' </summary>
		Dim wMid As Integer
		Dim wPid As Integer
		Dim vDriverVersion As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MAXPNAMELEN)> Dim szPname As String
		Dim fdwSupport As Integer
		Dim cDestinations As Integer
	End Structure
	
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)>
	Public Structure MIXERLINECONTROLS
		''' <summary>
		''' cbStruct must hold this structure's size before the call. pamxctrl points to a
		''' caller-owned buffer that receives cControls entries of cbmxctrl bytes each. With
		''' MIXER_GETLINECONTROLSF_ONEBYTYPE, dwControl carries the control type to look for.
		''' </summary>
		Dim cbStruct As Integer
		Dim dwLineID As Integer
		Dim dwControl As Integer
		Dim cControls As Integer
		Dim cbmxctrl As Integer
		Dim pamxctrl As System.IntPtr 'MIXERCONTROL
	End Structure
	
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Ansi)> 
	Public Structure MIXERCONTROL
		''' <summary>
		''' Filled by mixerGetLineControls. dwControlID names the control in the detail calls, and
		''' lMinimum and lMaximum are the bounds that SetControlValue and SetVolumeOld clamp to.
		''' </summary>
		Dim cbStruct As Integer
		Dim dwControlID As Integer
		Dim dwControlType As Integer
		Dim fdwControl As Integer
		Dim cMultipleItems As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MIXER_SHORT_NAME_CHARS)> Dim szShortName As String
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MIXER_LONG_NAME_CHARS)> Dim szName As String
		Dim lMinimum As Integer
		Dim lMaximum As Integer
		''' <summary>
		''' By this declared layout the structure takes 148 bytes: five Integers (20), 16 and 64
		''' Ansi characters, two bounds (8) and ten reserved Integers (40).
		''' </summary>
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim reserved() As Integer
	End Structure
	
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Ansi)> Public Structure MIXERCONTROLDETAILS
		''' <summary>
		''' paDetails must point to cChannels times cbDetails bytes. Every caller here uses one
		''' channel of one MIXERCONTROLDETAILS_UNSIGNED (4 bytes).
		''' </summary>
		Dim cbStruct As Integer
		Dim dwControlID As Integer
		Dim cChannels As Integer
		Dim item As Integer
		Dim cbDetails As Integer
		Dim paDetails As IntPtr 'MIXERCONTROLDETAILS_UNSIGNED
	End Structure
	
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Ansi)> Public Structure MIXERCONTROLDETAILS_UNSIGNED
		''' <summary>
		''' One 32-bit control value, copied to and from the paDetails buffer.
		''' </summary>
		Dim dwValue As Integer
	End Structure
	
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Ansi)> Public Structure MIXERLINE
		''' <summary>
		''' Callers set only cbStruct and dwComponentType. The API fills the rest, and only dwLineID
		''' is used afterwards.
		''' </summary>
		Dim cbStruct As Integer
		Dim dwDestination As Integer
		Dim dwSource As Integer
		Dim dwLineID As Integer
		Dim fdwLine As Integer
		Dim dwUser As Integer
		Dim dwComponentType As Integer
		Dim cChannels As Integer
		Dim cConnections As Integer
		Dim cControls As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MIXER_SHORT_NAME_CHARS)> Dim szShortName As String
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MIXER_LONG_NAME_CHARS)> Dim szName As String
		Dim dwType As Integer
		Dim dwDeviceID As Integer
		Dim wMid As Integer
		Dim wPid As Integer
		Dim vDriverVersion As Integer
		<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MAXPNAMELEN)> Dim szPname As String
	End Structure
	
	
	''' <summary>
	''' Zero is the only result that any function here treats as success.
	''' </summary>
	Public Const MMSYSERR_NOERROR As Integer = 0
	' no error
	' general error
	Private Const MIXERR_BASE As Integer = 1024
	''' <summary>
	''' Mixer-specific error codes start at 1024 and follow the order invalid line, invalid control,
	''' invalid value.
	''' </summary>
	Private Const MIXERR_INVALLINE As Integer = (MIXERR_BASE)
	Private Const MIXERR_INVALCONTROL As Integer = (MIXERR_BASE + 1)
	Private Const MIXERR_INVALVALUE As Integer = (MIXERR_BASE + 2)
	Private Const MIXERR_LASTERROR As Integer = (MIXERR_BASE + 2)
	
	''' <summary>
	''' OR-ing a device class with MIXER_OBJECTF_HANDLE, the sign bit, marks the hmxobj argument as
	''' an open handle rather than a device identifier.
	''' </summary>
	Private Const MIXER_OBJECTF_HANDLE As Integer = &H80000000
	Private Const MIXER_OBJECTF_MIXER As Integer = &H0
	Private Const MIXER_OBJECTF_HMIXER As Integer = (MIXER_OBJECTF_HANDLE Or MIXER_OBJECTF_MIXER)
	Private Const MIXER_OBJECTF_WAVEOUT As Integer = &H10000000
	Private Const MIXER_OBJECTF_HWAVEOUT As Integer = (MIXER_OBJECTF_HANDLE Or MIXER_OBJECTF_WAVEOUT)
	Private Const MIXER_OBJECTF_WAVEIN As Integer = &H20000000
	Private Const MIXER_OBJECTF_HWAVEIN As Integer = (MIXER_OBJECTF_HANDLE Or MIXER_OBJECTF_WAVEIN)
	Private Const MIXER_OBJECTF_MIDIOUT As Integer = &H30000000
	Private Const MIXER_OBJECTF_HMIDIOUT As Integer = (MIXER_OBJECTF_HANDLE Or MIXER_OBJECTF_MIDIOUT)
	Private Const MIXER_OBJECTF_MIDIIN As Integer = &H40000000
	Private Const MIXER_OBJECTF_HMIDIIN As Integer = (MIXER_OBJECTF_HANDLE Or MIXER_OBJECTF_MIDIIN)
	Private Const MIXER_OBJECTF_AUX As Integer = &H50000000
	
	''' <summary>
	''' SizeConst values for the inline Ansi name buffers, counted in characters including the
	''' terminating null.
	''' </summary>
	Public Const MAXPNAMELEN As Integer = 32
	Public Const MIXER_LONG_NAME_CHARS As Integer = 64
	Public Const MIXER_SHORT_NAME_CHARS As Integer = 16
	
	''' <summary>
	''' COMPONENTTYPE (3) finds a line by dwComponentType, and ONEBYTYPE (2) returns the first
	''' control on a line whose type matches dwControl. The get and set VALUE flags are both 0.
	''' </summary>
	Public Const MIXER_GETLINEINFOF_COMPONENTTYPE As Integer = &H3&
	Public Const MIXER_GETCONTROLDETAILSF_VALUE As Integer = &H0&
	Public Const MIXER_GETLINECONTROLSF_ONEBYTYPE As Integer = &H2
	Public Const MIXER_SETCONTROLDETAILSF_VALUE As Integer = &H0
	Private Const MIXERLINE_LINEF_ACTIVE As Integer = &H1
	Private Const MIXERLINE_LINEF_DISCONNECTED As Integer = &H8000
	Private Const MIXERLINE_LINEF_SOURCE As Integer = &H80000000
	
	''' <summary>
	''' Destination types count up from 0, so speakers are 4.
	''' </summary>
	Public Const MIXERLINE_COMPONENTTYPE_DST_FIRST As Integer = &H0
	Private Const MIXERLINE_COMPONENTTYPE_DST_UNDEFINED As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 0)
	Private Const MIXERLINE_COMPONENTTYPE_DST_DIGITAL As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 1)
	Private Const MIXERLINE_COMPONENTTYPE_DST_LINE As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 2)
	Private Const MIXERLINE_COMPONENTTYPE_DST_MONITOR As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 3)
	Public Const MIXERLINE_COMPONENTTYPE_DST_SPEAKERS As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 4)
	Private Const MIXERLINE_COMPONENTTYPE_DST_HEADPHONES As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 5)
	Private Const MIXERLINE_COMPONENTTYPE_DST_TELEPHONE As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 6)
	Private Const MIXERLINE_COMPONENTTYPE_DST_WAVEIN As Integer = (MIXERLINE_COMPONENTTYPE_DST_FIRST + 7)
	
	
	Public Const MIXERLINE_COMPONENTTYPE_SRC_FIRST As Integer = &H1000
	Public Const MIXERLINE_COMPONENTTYPE_SRC_MICROPHONE As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 3)
	Private Const MIXERLINE_COMPONENTTYPE_SRC_SYNTHESIZER As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 4)
	Private Const MIXERLINE_COMPONENTTYPE_SRC_COMPACTDISC As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 5)
	Public Const MIXERLINE_COMPONENTTYPE_SRC_LINE As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 2)
	Private Const MIXERLINE_COMPONENTTYPE_SRC_PCSPEAKER As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 7)
	Private Const MIXERLINE_COMPONENTTYPE_SRC_WAVEOUT As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 8)
	Private Const MIXERLINE_COMPONENTTYPE_SRC_AUXILIARY As Integer = (MIXERLINE_COMPONENTTYPE_SRC_FIRST + 9)
	
	Private Const MIXERLINE_TARGETTYPE_UNDEFINED As Integer = 0
	Private Const MIXERLINE_TARGETTYPE_WAVEOUT As Integer = 1
	Private Const MIXERLINE_TARGETTYPE_WAVEIN As Integer = 2
	Private Const MIXERLINE_TARGETTYPE_MIDIOUT As Integer = 3
	Private Const MIXERLINE_TARGETTYPE_MIDIIN As Integer = 4
	Private Const MIXERLINE_TARGETTYPE_AUX As Integer = 5
	
	Private Const MIXERCONTROL_CONTROLF_UNIFORM As Integer = &H1
	Private Const MIXERCONTROL_CONTROLF_MULTIPLE As Integer = &H2
	Private Const MIXERCONTROL_CONTROLF_DISABLED As Integer = &H80000000
	
	Public Const MIXERCONTROL_CT_CLASS_FADER As Integer = &H50000000
	Private Const MIXERCONTROL_CT_CLASS_SWITCH As Integer = &H20000000
	
	
	Private Const MIXERCONTROL_CT_SC_SWITCH_BOOLEAN As Integer = &H0
	Private Const MIXERCONTROL_CT_UNITS_BOOLEAN As Integer = &H10000
	Public Const MIXERCONTROL_CT_UNITS_UNSIGNED As Integer = &H30000
	
	''' <summary>
	''' 0x20000000 Or 0 Or 0x10000 gives 0x20010000, so MIXERCONTROL_CONTROLTYPE_MUTE is 0x20010002.
	''' </summary>
	Private Const MIXERCONTROL_CONTROLTYPE_BOOLEAN As Integer = ((MIXERCONTROL_CT_CLASS_SWITCH Or MIXERCONTROL_CT_SC_SWITCH_BOOLEAN) Or MIXERCONTROL_CT_UNITS_BOOLEAN)
	
	''' <summary>
	''' 0x50000000 Or 0x30000 gives 0x50030000, so MIXERCONTROL_CONTROLTYPE_VOLUME is 0x50030001.
	''' </summary>
	Public Const MIXERCONTROL_CONTROLTYPE_FADER As Integer = (MIXERCONTROL_CT_CLASS_FADER Or MIXERCONTROL_CT_UNITS_UNSIGNED)
	Public Const MIXERCONTROL_CONTROLTYPE_VOLUME As Integer = (MIXERCONTROL_CONTROLTYPE_FADER + 1)
	Private Const MIXERCONTROL_CONTROLTYPE_MUTE As Integer = MIXERCONTROL_CONTROLTYPE_BOOLEAN + 2
	
	''' <summary>
	''' GetMixerControl uses these Declare forms. GetVolumeControl uses the DllImport forms below,
	''' which name the same Ansi entry points.
	''' </summary>
	Private Declare Function mixerGetLineInfo Lib "winmm.dll" Alias "mixerGetLineInfoA" (ByVal hmxobj As Integer, ByRef pmxl As MIXERLINE, ByVal fdwInfo As Integer) As Integer
	''' <summary>
	''' Handles and sizes are passed as 32-bit Integers. The pointer returned by GlobalLock becomes
	''' paDetails or pamxctrl.
	''' </summary>
	Private Declare Function GlobalAlloc Lib "kernel32"  (ByVal wFlags As Integer, ByVal dwBytes As Integer) As Integer
	Private Declare Function GlobalLock Lib "kernel32"  (ByVal hMem As Integer) As IntPtr
	Private Declare Function GlobalFree Lib "kernel32"  (ByVal hMem As Integer) As Integer
	
	Private Declare Function mixerGetLineControls Lib "winmm.dll"  Alias "mixerGetLineControlsA" (ByVal hmxobj As Integer, ByRef pmxlc As MIXERLINECONTROLS, ByVal fdwControls As Integer) As Integer
	''' <summary>
	''' Both aliases call RtlMoveMemory. AsAny marshals the structure argument to an unmanaged copy,
	''' and SetControlValue uses CopyPtrFromStruct to place its value into a locked block.
	''' </summary>
	Private Declare Sub CopyStructFromPtr Lib "kernel32" Alias "RtlMoveMemory" (<MarshalAs(UnmanagedType.AsAny)> ByVal [struct] As Object, ByVal ptr As IntPtr, ByVal cb As Integer)
	Private Declare Sub CopyPtrFromStruct Lib "kernel32" Alias "RtlMoveMemory" (ByVal ptr As IntPtr, <MarshalAs(UnmanagedType.AsAny)> ByVal [struct] As Object, ByVal cb As Integer)
	
	<DllImport("winmm.dll", EntryPoint:="mixerClose", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerClose(ByVal hmx As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerGetControlDetailsA", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerGetControlDetailsA(ByVal hmxobj As Integer, ByRef pmxcd As MIXERCONTROLDETAILS, ByVal fdwDetails As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerGetDevCapsA", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerGetDevCapsA(ByVal uMxId As Integer, ByVal pmxcaps As MIXERCAPS, ByVal cbmxcaps As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerGetID", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerGetID(ByVal hmxobj As Integer, ByVal pumxID As Integer, ByVal fdwId As Integer) As Integer
	End Function
	
	<DllImport("winmm.dll", EntryPoint:="mixerGetLineControlsA", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerGetLineControlsA(ByVal hmxobj As Integer, ByRef pmxlc As MIXERLINECONTROLS, ByVal fdwControls As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerGetLineInfoA", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerGetLineInfoA(ByVal hmxobj As Integer, ByRef pmxl As MIXERLINE, ByVal fdwInfo As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerGetNumDevs", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerGetNumDevs() As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerMessage", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerMessage(ByVal hmx As Integer, ByVal uMsg As Integer, ByVal dwParam1 As Integer, ByVal dwParam2 As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerOpen", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerOpen(ByRef phmx As Integer, ByVal uMxId As Integer, ByVal dwCallback As Integer, ByVal dwInstance As Integer, ByVal fdwOpen As Integer) As Integer
	End Function
	<DllImport("winmm.dll", EntryPoint:="mixerSetControlDetails", CharSet:=CharSet.Ansi)>
	Private Shared Function mixerSetControlDetails(ByVal hmxobj As Integer, ByRef pmxcd As MIXERCONTROLDETAILS, ByVal fdwDetails As Integer) As Integer
	End Function
	
	''' <summary>
	''' Zero means no mixer is open through this path. OpenMixer sets the handle, CloseMixer resets
	''' it, and the cached-control functions all pass it to the API.
	''' </summary>
	Public Shared hMixerHandle As Integer
	''' <summary>
	''' Each value is an index into uMixerControls, covering slots 0 to 6.
	''' </summary>
	Public Enum VOL_CONTROL
		SPEAKER = 0
		LINEIN = 1
		MICROPHONE = 2
		SYNTHESIZER = 3
		COMPACTDISC = 4
		WAVEOUT = 5
		AUXILIARY = 6
	End Enum
	
	''' <summary>
	''' These start at 7, so volume and mute controls share one table without overlapping.
	''' </summary>
	Public Enum MUTE_CONTROL
		SPEAKER_MUTE = 7
		LINEIN_MUTE = 8
		MICROPHONE_MUTE = 9
		SYNTHESIZER_MUTE = 10
		COMPACTDISC_MUTE = 11
		WAVEOUT_MUTE = 12
		AUXILIARY_MUTE = 13
	End Enum
	
	''' <summary>
	''' The array has 21 slots, 0 to 20, and OpenMixer fills only 0 to 13. A slot whose lookup fails
	''' keeps its earlier contents, apart from cbStruct.
	''' </summary>
	Public Shared uMixerControls(20) As MIXERCONTROL
	
	''' <summary>
	''' Finds the line of componentType, then the first control of ctrlType on it. The control comes
	''' back in mxc and its current raw value in vCurrentVol. Returns True only when both the line
	''' and the control are found.
	''' </summary>
	Public Shared Function GetVolumeControl(ByVal hmixer As Integer, ByVal componentType As Integer, ByVal ctrlType As Integer, ByRef mxc As MIXERCONTROL, ByRef vCurrentVol As Integer) As Boolean
		Dim mxlc As MIXERLINECONTROLS
		Dim mxl As MIXERLINE
		Dim mxcd As MIXERCONTROLDETAILS
		Dim vUnsigned As MIXERCONTROLDETAILS_UNSIGNED
		
		Dim hr As Integer
		
		Dim mxcSize As Integer
		Dim controlType As Integer
		Dim nbControls As Integer
		Dim retval As Boolean
		
		' The condition is constant, so the block always runs and every path returns from inside
		' it.
		If True Then
			
			' Init.
			mxlc = New MIXERLINECONTROLS
			mxl = New MIXERLINE
			mxcd = New MIXERCONTROLDETAILS
			vUnsigned = New MIXERCONTROLDETAILS_UNSIGNED
			
			'initialize mxc and vCurrentVol so we don't get vb assignment
			'before initialization errors
			mxc = Nothing
			' -1 is what callers see when the line or control lookup fails, because the function
			' returns before any detail is read.
			vCurrentVol = -1
			
			
			' Get control line for speakers.
			mxl.cbStruct = Runtime.InteropServices.Marshal.SizeOf(mxl)
			' The API matches this type, for example MIXERLINE_COMPONENTTYPE_DST_SPEAKERS (4), and
			' fills dwLineID, which the control query needs next.
			mxl.dwComponentType = componentType
			hr = mixerGetLineInfoA(hmixer, mxl, MIXER_GETLINEINFOF_COMPONENTTYPE)
			
			If hr = MMSYSERR_NOERROR Then
				' Fill the MIXERLINECONTROLS structure.
				mxcSize = 152
				controlType = ctrlType
				' ONEBYTYPE returns a single control, so the buffer is sized for one.
				nbControls = 1
				
				' This unmanaged buffer receives the control. It is released after the copy
				' whether or not the lookup succeeds.
				mxlc.pamxctrl = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(mxcSize)
				mxlc.cbStruct = Runtime.InteropServices.Marshal.SizeOf(mxlc)
				mxlc.dwLineID = mxl.dwLineID
				mxlc.dwControl = controlType
				mxlc.cControls = nbControls
				mxlc.cbmxctrl = mxcSize
				
				mxc.cbStruct = mxcSize
				' Get the control.
				hr = mixerGetLineControlsA(hmixer, mxlc, MIXER_GETLINECONTROLSF_ONEBYTYPE)
				
				If hr = MMSYSERR_NOERROR Then
					retval = True
					' Copy the control into the destination structure.
					mxc = CType(Runtime.InteropServices.Marshal.PtrToStructure(mxlc.pamxctrl, GetType(MIXERCONTROL)), MIXERCONTROL)
				Else
					retval = False
				End If
				' PtrToStructure has already made a managed copy in mxc, so freeing the buffer
				' does not affect the result.
				Runtime.InteropServices.Marshal.FreeCoTaskMem(mxlc.pamxctrl)
				' Without the control there is no detail to read, and vCurrentVol stays -1.
				If Not retval Then Return False
				
				' Details for volume control
				Dim mxcdStruct As Integer = Marshal.SizeOf(GetType(MIXERCONTROLDETAILS))
				Dim mxcdUnsigned As Integer = Marshal.SizeOf(GetType(MIXERCONTROLDETAILS_UNSIGNED))
				mxcd.cbStruct = mxcdStruct
				' The control ID comes from the copied control, so the copy must happen before
				' this point.
				mxcd.dwControlID = mxc.dwControlID
				mxcd.paDetails = Runtime.InteropServices.Marshal.AllocCoTaskMem(mxcdUnsigned)
				' A single channel reads the control as one uniform value, and item 0 applies to
				' controls with no multiple items.
				mxcd.cChannels = 1
				mxcd.item = 0
				mxcd.cbDetails = mxcdUnsigned
				
				' Flag 0 is MIXER_GETCONTROLDETAILSF_VALUE. This call's hr is not inspected, and
				' retval is already True.
				hr = mixerGetControlDetailsA(hmixer, mxcd, 0)
				' The 4-byte value is copied out before the buffer is freed.
				vUnsigned = CType(System.Runtime.InteropServices.Marshal.PtrToStructure(mxcd.paDetails, GetType(MIXERCONTROLDETAILS_UNSIGNED)), MIXERCONTROLDETAILS_UNSIGNED)
				vCurrentVol = vUnsigned.dwValue
				Runtime.InteropServices.Marshal.FreeCoTaskMem(mxcd.paDetails)
				Return retval
			Else
				' error
				Return False
			End If
		End If
	End Function
	
	''' <summary>
	''' Writes the raw value volume to control mxc.dwControlID, with no scaling or clamping
	''' (SetVolumeOld clamps first). Returns True only on MMSYSERR_NOERROR.
	''' </summary>
	Private Shared Function SetVolumeControl(ByVal hmixer As Integer, ByVal mxc As MIXERCONTROL, ByVal volume As Integer) As Boolean
		Dim mxcd As MIXERCONTROLDETAILS
		Dim vUnsigned As MIXERCONTROLDETAILS_UNSIGNED
		Dim hr As Integer
		
		mxcd = New MIXERCONTROLDETAILS
		vUnsigned = New MIXERCONTROLDETAILS_UNSIGNED
		
		mxcd.item = 0
		mxcd.dwControlID = mxc.dwControlID
		mxcd.cbStruct = Marshal.SizeOf(mxcd)
		mxcd.cbDetails = Runtime.InteropServices.Marshal.SizeOf(vUnsigned)
		mxcd.cChannels = 1
		vUnsigned.dwValue = volume
		
		mxcd.paDetails = Runtime.InteropServices.Marshal.AllocCoTaskMem(Runtime.InteropServices.Marshal.SizeOf(GetType(MIXERCONTROLDETAILS_UNSIGNED)))
		' Copies the value into the fresh buffer. False is passed because no earlier structure
		' there needs releasing.
		System.Runtime.InteropServices.Marshal.StructureToPtr(vUnsigned, mxcd.paDetails, False)
		
		hr = mixerSetControlDetails(hmixer, mxcd, MIXER_SETCONTROLDETAILSF_VALUE)
		' The buffer only has to live for the duration of the call, so it is freed before the
		' result is checked.
		Runtime.InteropServices.Marshal.FreeCoTaskMem(mxcd.paDetails)
		If hr = MMSYSERR_NOERROR Then
			Return True
		Else
			Return False
		End If
		
	End Function
	
	''' <summary>
	''' Opens device 0 for this call alone and closes it before returning.
	''' </summary>
	Public Shared Function GetVolumeOld() As Integer
		Dim hMixer As Integer
		Dim mxc As MIXERCONTROL
		
		mxc = New MIXERCONTROL
		' Device 0, no callback, flags 0; the return code is not inspected.
		mixerOpen(hMixer, 0, 0, 0, 0)
		
		Dim vCurrentVol As Integer
		' The result is the raw device value, not the 0–100 scale of GetControlValue, and it is -1
		' when the speaker line is not found.
		GetVolumeControl(hMixer, MIXERLINE_COMPONENTTYPE_DST_SPEAKERS, MIXERCONTROL_CONTROLTYPE_VOLUME, mxc, vCurrentVol)

		mixerClose(hMixer)
		Return vCurrentVol
	End Function
	
	''' <summary>
	''' Works in the control's raw units. It clamps the value, writes it, reads it back, and throws
	''' if the read-back value differs.
	''' </summary>
	Public Shared Sub SetVolumeOld(ByVal vVolume As Integer)
		Dim hMixer As Integer
		Dim mxc As MIXERCONTROL
		
		mxc = New MIXERCONTROL
		mixerOpen(hMixer, 0, 0, 0, 0)
		
		Dim vCurrentVol As Integer
		' Without the speaker volume control there is nothing to set, and control ID 0 is left alone.
		If Not GetVolumeControl(hMixer, MIXERLINE_COMPONENTTYPE_DST_SPEAKERS, MIXERCONTROL_CONTROLTYPE_VOLUME, mxc, vCurrentVol) Then
			' The handle is closed before throwing so that it does not outlive the call.
			mixerClose(hMixer)
			Throw New System.Exception("Cannot Set Volume")
		End If
		
		' For example, with bounds 0 and 65535, a request of 70000 becomes 65535 and -5 becomes 0.
		If vVolume > mxc.lMaximum Then
			vVolume = mxc.lMaximum
		End If
		If vVolume < mxc.lMinimum Then
			vVolume = mxc.lMinimum
		End If
		' The Boolean result is not used; the read-back below decides success.
		SetVolumeControl(hMixer, mxc, vVolume)

		' The same lookup runs again to refresh vCurrentVol. If the device stores a value other
		' than the one requested, the comparison below throws.
		GetVolumeControl(hMixer, MIXERLINE_COMPONENTTYPE_DST_SPEAKERS, MIXERCONTROL_CONTROLTYPE_VOLUME, mxc, vCurrentVol)
		mixerClose(hMixer)
		
		If vVolume <> vCurrentVol Then
			Throw New System.Exception("Cannot Set Volume")
		End If
	End Sub
	
	'------------------------------------------------------------------------------------------------
	'The following are functions that the control calls to set and get
	' speakerMute, Volume, lineinMute, etc
	' These functions no longer are found in VB444.DLL, so I wrote my own
	'------------------------------------------------------------------------------------------------
	Public Shared Function SetControlValue(ByVal hMixer As Integer, ByVal mxc As MIXERCONTROL, ByVal NewVolume As Integer) As Boolean
		' Writes NewVolume to control mxc. When lMaximum is above 100, NewVolume is treated as a 0
		' to 100 scale; otherwise it is written raw. The result is clamped to the control's
		' bounds, and True is returned only on MMSYSERR_NOERROR.
		Dim hMem As Integer
		
		Dim BytesMC As Integer
		
		Dim MixerControlDetails As MIXERCONTROLDETAILS
		Dim MixerControlDetailsUnsigned As MIXERCONTROLDETAILS_UNSIGNED
		
		Dim hr As Integer
		Dim hrSet As Boolean
		
		BytesMC = Marshal.SizeOf(GetType(MIXERCONTROLDETAILS))
		
		'set up the structure to pass to mixerSetControlDetails
		With MixerControlDetails
			.item = 0
			.dwControlID = mxc.dwControlID
			.cbStruct = BytesMC
			.cbDetails = Marshal.SizeOf(MixerControlDetailsUnsigned)
			' A 4-byte global block is allocated and locked for paDetails, then released with
			' GlobalFree after the call.
			hMem = GlobalAlloc(MIXER_LONG_NAME_CHARS, Marshal.SizeOf(MixerControlDetailsUnsigned))
			.paDetails = GlobalLock(hMem)
			.cChannels = 1
		End With
		
		' Integer division gives the step size. For example, lMaximum 65535 gives 655, so 50
		' becomes 32750 and 100 becomes 65500. With lMaximum at or below 100, such as 1, the value
		' passes unchanged.
		If mxc.lMaximum > 100 Then
			MixerControlDetailsUnsigned.dwValue = NewVolume * (mxc.lMaximum \ 100)
		Else
			MixerControlDetailsUnsigned.dwValue = CInt(NewVolume)
		End If
		' Clamping happens after scaling. For example, NewVolume 200 with lMaximum 65535 gives
		' 131000, which becomes 65535.
		If MixerControlDetailsUnsigned.dwValue > mxc.lMaximum Then
			MixerControlDetailsUnsigned.dwValue = mxc.lMaximum
		End If
		If MixerControlDetailsUnsigned.dwValue < mxc.lMinimum Then
			MixerControlDetailsUnsigned.dwValue = mxc.lMinimum
		End If
		' The value is copied into the locked block only after it has its final clamped form.
		CopyPtrFromStruct(MixerControlDetails.paDetails, MixerControlDetailsUnsigned, Marshal.SizeOf(MixerControlDetailsUnsigned))
		
		' This flag's value, 0, equals MIXER_SETCONTROLDETAILSF_VALUE.
		hr = mixerSetControlDetails(hMixer, MixerControlDetails, MIXER_GETCONTROLDETAILSF_VALUE)
		GlobalFree(hMem)
		
		If hr = MMSYSERR_NOERROR Then
			hrSet = True
		End If
		' hrSet starts as False, so any nonzero hr returns False.
		Return hrSet
	End Function
	
	''' <summary>
	''' Reads the current value of control mxc. When lMaximum is above 100 it converts to the scale
	''' SetControlValue accepts; otherwise it returns the raw value. mxc is passed ByRef but is not
	''' changed.
	''' </summary>
	Public Shared Function GetControlValue(ByVal hMixer As Integer, ByRef mxc As MIXERCONTROL) As Integer
		Dim MixerControlDetails As MIXERCONTROLDETAILS
		Dim MixerControlDetailsUnsigned As MIXERCONTROLDETAILS_UNSIGNED
		
		Dim BytesMC As Integer
		Dim hMem As Integer
		
		Dim hr As Integer
		
		' Set up to get volume control from Mixer
		
		BytesMC = Marshal.SizeOf(GetType(MIXERCONTROLDETAILS))
		
		'set up the structure to pass to mixerGetControlDetails
		With MixerControlDetails
			.item = 0
			.dwControlID = mxc.dwControlID
			.cbStruct = BytesMC
			.cbDetails = Marshal.SizeOf(MixerControlDetailsUnsigned)
			hMem = GlobalAlloc(MIXER_LONG_NAME_CHARS, Marshal.SizeOf(MixerControlDetailsUnsigned))
			.paDetails = GlobalLock(hMem)
			.cChannels = 1
		End With
		
		' hr is not inspected; the buffer is read in either case.
		hr = mixerGetControlDetailsA(hMixer, MixerControlDetails, MIXER_GETCONTROLDETAILSF_VALUE)
		MixerControlDetailsUnsigned = CType(Marshal.PtrToStructure(MixerControlDetails.paDetails, GetType(MIXERCONTROLDETAILS_UNSIGNED)), MIXERCONTROLDETAILS_UNSIGNED)
		
		If mxc.lMaximum > 100 Then
			' For example, a raw value of 32750 with bounds 0 and 65535 gives 3275000 / 65535 =
			' 49.97, which rounds to 50. lMinimum is subtracted after scaling. The product dwValue
			' * 100 is computed in Integer before the conversion to Double.
			GetControlValue = CInt(((CDbl(MixerControlDetailsUnsigned.dwValue * 100) / CDbl(mxc.lMaximum))) - mxc.lMinimum)
		Else
			GetControlValue = CInt(MixerControlDetailsUnsigned.dwValue)
		End If
		GlobalFree(hMem)
		
	End Function
	
	''' <summary>
	''' Same lookup as GetVolumeControl, but with GlobalAlloc and the Declare entry points. On
	''' success mxc is replaced and the result is True (-1 as Integer); on either failure the result
	''' is 0.
	''' </summary>
	Private Shared Function GetMixerControl(ByVal hMixer As Integer, ByVal componentType As Integer, ByVal ctrlType As Integer, ByRef mxc As MIXERCONTROL) As Integer
		Dim mxlc As MIXERLINECONTROLS
		Dim mxl As MIXERLINE
		
		Dim hr As Integer
		Dim hMem As Integer
		
		mxl = New MIXERLINE
		mxl.cbStruct = Marshal.SizeOf(GetType(MIXERLINE))
		mxl.dwComponentType = componentType
		hr = mixerGetLineInfo(hMixer, mxl, MIXER_GETLINEINFOF_COMPONENTTYPE)
		
		If hr = MMSYSERR_NOERROR Then
			' Fill the MIXERLINECONTROLS structure
			mxlc = New MIXERLINECONTROLS
			mxlc.cbStruct = Marshal.SizeOf(GetType(MIXERLINECONTROLS))
			mxlc.dwLineID = mxl.dwLineID
			mxlc.dwControl = ctrlType
			mxlc.cControls = 1
			' Here the buffer size comes from Marshal.SizeOf, which is 148 bytes by the declared
			' layout.
			mxlc.cbmxctrl = Marshal.SizeOf(mxc)
			hMem = GlobalAlloc(MIXER_LONG_NAME_CHARS, Marshal.SizeOf(mxc))
			mxlc.pamxctrl = GlobalLock(hMem)

			' cbStruct is written into the caller's structure before the call, so it changes even
			' when the lookup fails.
			mxc.cbStruct = Marshal.SizeOf(mxc)
			hr = mixerGetLineControls(hMixer, mxlc, MIXER_GETLINECONTROLSF_ONEBYTYPE)
			If hr = MMSYSERR_NOERROR Then
				GetMixerControl = True
				mxc = CType(Marshal.PtrToStructure(mxlc.pamxctrl, GetType(MIXERCONTROL)), MIXERCONTROL)
			Else
				' Error
				GetMixerControl = MMSYSERR_NOERROR
			End If
			' The block is freed only in the branch that allocated it.
			GlobalFree(hMem)
		Else
			' Error
			GetMixerControl = MMSYSERR_NOERROR
		End If
		
	End Function
	
	' Mute Control procedures use the general SetControlValue and GetControlValue procedures.
	Public Shared Function SetMute(ByVal Control As MUTE_CONTROL, ByVal MuteState As Boolean) As Boolean
		' The value goes through SetControlValue, so it is clamped to the control's bounds and
		' scaled only if lMaximum is above 100.
		Dim vMute As Integer
		vMute = If(MuteState, 1, 0)
		SetMute = SetControlValue(hMixerHandle, uMixerControls(Control), vMute)
	End Function
	
	Public Shared Function GetMute(ByVal Control As MUTE_CONTROL) As Boolean
		' 0 gives False. 1 becomes -1.0, which gives True, and any nonzero value gives True.
		GetMute = CBool(-CDbl(GetControlValue(hMixerHandle, uMixerControls(Control))))
	End Function
	
	''' <summary>
	''' Opens device MixerNumber into hMixerHandle and caches its controls in uMixerControls. It
	''' must run before SetVolume, GetVolume, SetMute or GetMute.
	''' </summary>
	Public Shared Function OpenMixer(ByVal MixerNumber As Integer) As Integer
		Dim vRet As Integer
		
		' 0 is the result for a number out of range. For example, with two devices only 0 and 1
		' pass; with none, every number is rejected and the handle is left untouched.
		OpenMixer = 0
		' Set and ver mixer device number
		If MixerNumber < 0 Or MixerNumber > (mixerGetNumDevs() - 1) Then
			
		Else
			
			' A nonzero return from mixerOpen is an error code; OpenMixer then returns 0 and reads
			' no table entries. The handle is shared, so a mixer still held here is closed before
			' another is opened.
			If hMixerHandle <> 0 Then mixerClose(hMixerHandle)
			vRet = mixerOpen(hMixerHandle, MixerNumber, 0, 0, 0)
			If vRet Then
				Exit Function
			End If
			
			' Each lookup overwrites vRet, and none is checked. A line or control the device lacks
			' leaves its slot as it was, apart from cbStruct.
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_DST_SPEAKERS, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.SPEAKER))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_MICROPHONE, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.MICROPHONE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_AUXILIARY, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.AUXILIARY))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_COMPACTDISC, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.COMPACTDISC))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_SYNTHESIZER, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.SYNTHESIZER))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_WAVEOUT, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.WAVEOUT))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_LINE, MIXERCONTROL_CONTROLTYPE_VOLUME, uMixerControls(VOL_CONTROL.LINEIN))
			
			' Mute controls (type 0x20010002) fill slots 7 to 13 of the same table.
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_DST_SPEAKERS, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.SPEAKER_MUTE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_MICROPHONE, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.MICROPHONE_MUTE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_AUXILIARY, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.AUXILIARY_MUTE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_COMPACTDISC, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.COMPACTDISC_MUTE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_SYNTHESIZER, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.SYNTHESIZER_MUTE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_WAVEOUT, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.WAVEOUT_MUTE))
			vRet = GetMixerControl(hMixerHandle, MIXERLINE_COMPONENTTYPE_SRC_LINE, MIXERCONTROL_CONTROLTYPE_MUTE, uMixerControls(MUTE_CONTROL.LINEIN_MUTE))
			
			' True converts to -1 as the Integer result.
			OpenMixer = True
		End If
	End Function

	''' <summary>
	''' An instance member, unlike the rest. It closes the shared handle and resets it to 0, so a
	''' later OpenMixer does not close it again. It returns mixerClose's code, where 0 means
	''' success.
	''' </summary>
	Public Function CloseMixer() As Integer
		Dim vRet As Integer
		vRet = mixerClose(hMixerHandle)
		hMixerHandle = 0
		Return vRet
	End Function

	''' <summary>
	''' NewVolume is on a 0 to 100 scale when the cached control's lMaximum exceeds 100. The Boolean
	''' result converts to -1 on success and 0 on failure.
	''' </summary>
	Public Shared Function SetVolume(ByVal Control As VOL_CONTROL, ByVal NewVolume As Integer) As Integer
		SetVolume = SetControlValue(hMixerHandle, uMixerControls(Control), NewVolume)
	End Function
	
	''' <summary>
	''' Returns GetControlValue's scaled reading of the cached control. This is only meaningful
	''' after OpenMixer has filled the slot.
	''' </summary>
	Public Shared Function GetVolume(ByVal Control As VOL_CONTROL) As Integer
		GetVolume = GetControlValue(hMixerHandle, uMixerControls(Control))
	End Function
	
End Class
