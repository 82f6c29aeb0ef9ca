' Wraps the encode and decode entry points of the native lpac_codec_api.dll and names their option
' and result codes as enums. EncodeLPAC and DecoderLPAC call the declared functions and return the
' library's code. When the call itself raises an error, they return a construction-failed code
' instead.
Option Strict Off
Option Explicit On
Module modLPAC
	Public Structure lpacFormat
		Dim RandomAccess As Long
		Dim JointStereo As Long
		Dim Compression As Long
	End Structure

	Public Enum lpacJointStereoOption
		jsOFF = 0
		jsON
	End Enum

	Public Enum lpacRandomAccessOption
		raOFF = 0
		raON
	End Enum

	''' <summary>
	''' The modes are numbered 1 to 5, not from 0, and reach the DLL as plain integers.
	''' </summary>
	Public Enum lpacCompMode
		lpacFAST = 1
		lpacSimple
		lpacMedium
		lpacHigh
		lpacExtraHigh
	End Enum

	Public Enum lpacEncoderReturn
		enSuccessfull = 0
		enEncoderConstructionFailed
		enFileOpenFailed
		enEncodingFailed
	End Enum

	Public Enum lpacDecoderReturn
		deSuccessfull = 0
		deCRCFaild
		deDecodingFailed
		deDecoderConstructionFaild
		deFileOpenFailed
	End Enum


	''' <summary>
	''' A Declare without Ansi or Unicode marshals the ByRef strings as ANSI.
	''' </summary>
	Public Declare Function EncodeWaveFile_dll Lib "lpac_codec_api.dll" Alias "EncodeWaveFile" (ByRef strInFile As String, ByRef strOutFile As String, ByVal Version As Integer, ByVal CompMode As Integer, ByVal Joint As Integer, ByVal RA As Long) As Long

	Public Declare Function DecodePacFile_dll Lib "lpac_codec_api.dll" Alias "DecodePacFile" (ByRef strInputFile As String, ByRef strOutputFile As String) As Long

	Public Function EncodeLPAC(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal Version As Integer, ByVal CompMode As Integer, ByVal JointStereo As Integer, ByVal RA As Integer) As Integer
		'
		'  0(lpacOptions.RandomAccess), 0(lpacOptions.jointStereo)
		'       fast: 2.304 (CPU: Pentium Core2Duo T7250 @ 2,2 GHz)
		'       simple: 2.390
		'       medium: 2.891
		'       high: 3.168
		'       extra high: 3.452
		'
		'Encoder1 (JavaLaylaDecoder)          -> 5.584
		'FAAC1                                -> 30.128
		'MAC1 (w.2.2.f.6)                     -> 1.770
		'OfrEnc12_beta9a3k.exe (level 2)     -> 11.860
		'Optimfrog (--slow)                  -> 17.771
		'RK_1_07_B1                          -> 6.117
		'
		On Error Resume Next
		' Under On Error Resume Next, a failing DLL call, such as one whose DLL cannot be loaded,
		' leaves this starting value in place. The caller then gets 1,
		' enEncoderConstructionFailed.
		Dim lResult As Long = lpacEncoderReturn.enEncoderConstructionFailed
		If Version <> 6 Then Version = 6 ' only 3.98 is supported by the LPAC4 dlls  

		lResult = EncodeWaveFile_dll(strInputFile, strOutputFile, Version, CompMode, JointStereo, CLng(RA))
		Return CInt(lResult)
	End Function

	Public Function DecoderLPAC(ByVal strInputFile As String, ByVal strOutputFile As String) As Long
		On Error Resume Next
		' In the same way, a failing call leaves this value, so the caller gets 3,
		' deDecoderConstructionFaild.
		Dim lResult As Long = lpacDecoderReturn.deDecoderConstructionFaild
		lResult = DecodePacFile_dll(strInputFile, strOutputFile)
		Return lResult
	End Function

End Module
