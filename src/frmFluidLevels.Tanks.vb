Option Strict Off
Option Explicit On

Partial Public Class frmFluidLevels
	Inherits System.Windows.Forms.Form

	Private Sub cmdDefault_Click(ByVal Index As Integer)
		
		Dim RetVal As Boolean
		Dim RetByte As Byte
		
		' First click only arms the button. The next click, or Poll, does the write and disarms
		' it.
		If cmdDefault(Index).Tag <> 1 Then
			'set flag so the user has to click the button twice
			cmdDefault(Index).Tag = 1
			Exit Sub
		End If
		cmdDefault(Index).Tag = 0
		
		Select Case Index
			Case 0, 1
				g_SendData(0) = 0 'normal (not fluid level alarm)
			Case 2, 3
				g_SendData(0) = 4 'fluid level alarm
		End Select
		
		g_SendData(1) = 0 '  write capacity to control head
		g_SendData(2) = 0
		g_SendData(3) = 0
		g_SendData(4) = 0
		
		RetVal = Unlock_CH(64)
		
		If RetVal = False Then
			TimedMsgBox.MsgBoxEx("Failed to unlock control head for programming", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		' Each tank owns a 30-byte block, addressed from 1 + Index * 30 (tank 2 starts at 61).
		' ReadConfigData uploads 120 = 4 * 30 bytes in the same layout.
		RetByte = ffrmConnect.oComm.CCP_DIAG_SERVICE(TableNum, 0, (1 + Index * 30), 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		' Second block, bytes 5-9: both alarms disarmed, low level 0, high level 124, 2
		' calibration points.
		g_SendData(0) = 0 '  write capacity to control head
		g_SendData(1) = 0
		g_SendData(2) = 0
		g_SendData(3) = 124
		g_SendData(4) = 2
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		' The six five-byte downloads fill the whole 30-byte block. Only bytes 0-9 are shown on
		' the form.
		g_SendData(0) = Asc("s") '  write the following ascii data 115, 60, 16, 104, 16
		g_SendData(1) = Asc("<") 
		g_SendData(2) = 16
		g_SendData(3) = Asc("h") 
		g_SendData(4) = 16
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		g_SendData(0) = 104 '  load next 5 bytes of ascii data
		g_SendData(1) = 16
		g_SendData(2) = 104
		g_SendData(3) = 16
		g_SendData(4) = 104
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		g_SendData(0) = 0 ' load next 5 bytes of ascii data 0,0,100,0,100
		g_SendData(1) = 0
		g_SendData(2) = 100
		g_SendData(3) = 0
		g_SendData(4) = 100
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		g_SendData(0) = 0 '  load last 5 bytes of ascii data 0,100,0,100,0
		g_SendData(1) = 100
		g_SendData(2) = 0
		g_SendData(3) = 100
		g_SendData(4) = 0
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Factory default")
			Exit Sub
		End If
		
		'save data
		RetByte = ffrmConnect.oComm.CCP_DIAG_SERVICE(TableNum, 1, 0, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to save parameters to control head", 4, MsgBoxStyle.Exclamation, "Save Fluid configuration")
			Exit Sub
		End If
		
		Call ReadConfigData()
		
	End Sub
	
	Private Sub cmdSaveConfig_Click(ByVal Index As Integer)
		
		Dim RetByte As Byte
		Dim RetVal As Boolean
		Dim ui32Temp As Single
		Dim i As Byte
		
		If (cmdSaveConfig(Index).Tag <> 1) Then
			'set flag so the user has to click the button twice
			cmdSaveConfig(Index).Tag = 1
			Exit Sub
		End If
		cmdSaveConfig(Index).Tag = 0
		
		' Each tank has two type options; the first one means type 0.
		If optType(Index * 2).Checked Then
			' Not required for ffrmt control head, but required for G4
			g_SendData(0) = 0 'normal (not fluid level alarm)
		Else
			g_SendData(0) = 4 'fluid level alarm
		End If
		
		' convert litres/gallons to liters and multiply by 10
		ui32Temp = Math.Round(Conv_Vol(CSng(Val(txtCapacity(Index).Text)), 0), 0) * 10
		' Split big-endian across bytes 1-4: 1890 goes out as 0, 0, 7, 98 (7*256 + 98).
		g_SendData(1) = ui32Temp \ 16777216 ' 2^24 - Most significant byte
		g_SendData(2) = (ui32Temp Mod 16777216) \ 65536 ' 2^16
		g_SendData(3) = (ui32Temp Mod 65536) \ 256 ' 2^8
		g_SendData(4) = ui32Temp Mod 256 ' 2^0
		
		If optLoArm(Index * 2).Checked Then
			' Not required for ffrmt control head, but required for G4
			g_SendData(5) = 0 'Disarmed
		Else
			g_SendData(5) = 1 'Armed
		End If
		If optHiArm(Index * 2).Checked Then ' Not required for ffrmt control head, but required for G4
			g_SendData(6) = 0 'Disarmed
		Else
			g_SendData(6) = 1 'Armed
		End If
		
		g_SendData(7) = Val(txtLoLvl(Index).Text)
		g_SendData(8) = Val(txtHiLvl(Index).Text)
		' If no option is checked, byte 9 keeps whatever the buffer already held.
		If optNumPts(Index * 3).Checked Then
			g_SendData(9) = 2
		ElseIf optNumPts(Index * 3 + 1).Checked Then 
			g_SendData(9) = 3
		ElseIf optNumPts(Index * 3 + 2).Checked Then 
			g_SendData(9) = 5
		End If
		
		RetVal = Unlock_CH(64)
		
		If RetVal = False Then
			TimedMsgBox.MsgBoxEx("Failed to unlock control head for programming", 4, MsgBoxStyle.Exclamation, "Save Fluid configuration")
			' Rereading on any failure puts the control head's current values back on the form.
			Call ReadConfigData()
			Exit Sub
		End If
		
		RetByte = ffrmConnect.oComm.CCP_DIAG_SERVICE(TableNum, 0, (1 + Index * 30), 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Save Fluid configuration")
			Call ReadConfigData()
			Exit Sub
		End If
		
		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Save Fluid configuration")
			Call ReadConfigData()
			Exit Sub
		End If
		
		' Each download sends only the first five bytes of g_SendData, so bytes 5-9 are shifted
		' down to go out as the second block. Only 10 of the tank's 30 bytes are written.
		For i = 0 To 4
			g_SendData(i) = g_SendData(i + 5) ' don't overwrite capacity when saving last 4 bytes
		Next 

		RetByte = ffrmConnect.oComm.CCP_DNLOAD(5, g_SendData, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to write parameters to control head", 4, MsgBoxStyle.Exclamation, "Save Fluid configuration")
			Call ReadConfigData()
			Exit Sub
		End If
		
		'save data
		RetByte = ffrmConnect.oComm.CCP_DIAG_SERVICE(TableNum, 1, 0, 2)
		
		If RetByte <> 1 Then
			TimedMsgBox.MsgBoxEx("Failed to save parameters to control head", 4, MsgBoxStyle.Exclamation, "Save Fluid configuration")
		Else
			' On success the form is not reread; the button is disabled until a setting changes
			' again.
			cmdSaveConfig(Index).Enabled = False
			Exit Sub
		End If
		
		Call ReadConfigData()
		
	End Sub
	
	Private Sub cmdSetLevel_Click(ByVal Index As Integer)
		
		' this command executes in the ftp diagnostics menu (Fluid level calibration)
		' and is used to calibrate the voltage output associated with the live level readings
		
		Dim ByteData() As Byte
		Dim intCalPoint As Byte
		
		If cmdSetLevel(Index).Tag <> 1 Then
			'set flag so the user has to click the button twice
			cmdSetLevel(Index).Tag = 1
			Exit Sub
		End If
		cmdSetLevel(Index).Tag = 0
		
		' Five options per tank. If none is checked, point 0 is sent.
		If optCalPts(Index * 5).Checked Then
			intCalPoint = 0
		ElseIf optCalPts(Index * 5 + 1).Checked Then 
			intCalPoint = 25
		ElseIf optCalPts(Index * 5 + 2).Checked Then 
			intCalPoint = 50
		ElseIf optCalPts(Index * 5 + 3).Checked Then 
			intCalPoint = 75
		ElseIf optCalPts(Index * 5 + 4).Checked Then 
			intCalPoint = 100
		End If
		
		ByteData = ffrmConnect.oComm.CCP_ACTION_SERVICE(34, 2, Index, intCalPoint, 0, 0)
		
		If IsArrayAllocated(ByteData) = False Then
			TimedMsgBox.MsgBoxEx("Failed to set level calibration point", 4, MsgBoxStyle.Exclamation, "Fluid level calibration")
		Else
			cmdSetLevel(Index).Enabled = False
		End If
		
	End Sub
	
	Sub Poll()
		' Does nothing while the form is minimised or its Tag is "1".
		If Not Me.Tag = "1" And Not Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			blnActive = True
		Else
			Exit Sub
		End If
		
		' Call the routine to do any first time operations on the form
		If FirstTime Then
			Call ReadConfigData()
			FirstTime = False
		End If
		
		' code used for tank settings controls
		For Each btn As Button In cmdSetLevel
			If btn.Tag = 1 Then
				btn.PerformClick()
			End If
		Next
		For Each btn As Button In cmdSaveConfig
			If btn.Tag = 1 Then
				btn.PerformClick()
			End If
		Next
		For Each btn As Button In cmdDefault
			If btn.Tag = 1 Then
				btn.PerformClick()
			End If
		Next
		
		' code used for live readings
		Call ReadLiveData()
		
		blnActive = False
	End Sub
	
	''' <summary>
	''' Three options per tank, so Index \ 3 is the tank. Example: Index 7 is tank 2 with 3 points,
	''' which enables optCalPts 10, 12 and 14 (0, 50, 100).
	''' </summary>
	Private Sub optNumPts_Click(ByVal Index As Integer)
		
		Select Case Index
			Case 0, 3, 6, 9
				optCalPts((Index \ 3) * 5).Enabled = True
				optCalPts((Index \ 3) * 5 + 1).Enabled = False
				optCalPts((Index \ 3) * 5 + 2).Enabled = False
				optCalPts((Index \ 3) * 5 + 3).Enabled = False
				optCalPts((Index \ 3) * 5 + 4).Enabled = True
			Case 1, 4, 7, 10
				optCalPts((Index \ 3) * 5).Enabled = True
				optCalPts((Index \ 3) * 5 + 1).Enabled = False
				optCalPts((Index \ 3) * 5 + 2).Enabled = True
				optCalPts((Index \ 3) * 5 + 3).Enabled = False
				optCalPts((Index \ 3) * 5 + 4).Enabled = True
			Case 2, 5, 8, 11
				optCalPts((Index \ 3) * 5).Enabled = True
				optCalPts((Index \ 3) * 5 + 1).Enabled = True
				optCalPts((Index \ 3) * 5 + 2).Enabled = True
				optCalPts((Index \ 3) * 5 + 3).Enabled = True
				optCalPts((Index \ 3) * 5 + 4).Enabled = True
		End Select
		
		' Changing the point count marks the tank's configuration as unsaved.
		cmdSaveConfig(Index \ 3).Enabled = True
		
	End Sub
	
	Sub ReadConfigData()
		
		Dim ByteData() As Byte
		Dim i As Integer
		Dim sglDP As Single
		
		' Other part numbers leave TableNum as it was, 0 on first use.
		Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
			Case 5008400, 5009378
				TableNum = 14 ' Unleaded IAA control head
			Case 5008401, 5008402, 5008403, 5009377
				TableNum = 16 ' Diesel FTV control head
		End Select
		
		ByteData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(1, 120, 0, 0, 2, TableNum, False)
		
		If IsArrayAllocated(ByteData) = False Then
			Exit Sub
		End If
		
		'----------------------------------------------------------------------------
		' copy data retrieved from control head via ccp to the form controls
		' after reading, disable the buttons
		
		For i = 0 To 3
			Select Case ByteData(0 + i * 30)
				Case 0
					optType(i * 2).Checked = True
				Case 4
					optType(i * 2 + 1).Checked = True
				' An unrecognised byte clears both options, so no type is shown as selected.
				Case Else
					optType(i * 2).Checked = False
					optType(i * 2 + 1).Checked = False
			End Select
			
			sglDP = Byte4(ByteData(1 + i * 30), ByteData(2 + i * 30), ByteData(3 + i * 30), ByteData(4 + i * 30))
			' Reverses the save scaling, so values do not round-trip exactly: 1890 shows as 189 *
			' 0.2641721 = 49.9, not 50.
			txtCapacity(i).Text = Math.Round(Conv_Vol(sglDP / 10, 1), 1)
			
			Select Case ByteData(5 + i * 30)
				Case 0
					optLoArm(i * 2).Checked = True
				Case 1
					optLoArm(i * 2 + 1).Checked = True
				Case Else
					optLoArm(i * 2).Checked = False
					optLoArm(i * 2 + 1).Checked = False
			End Select
			
			Select Case ByteData(6 + i * 30)
				Case 0
					optHiArm(i * 2).Checked = True
				Case 1
					optHiArm(i * 2 + 1).Checked = True
				Case Else
					optHiArm(i * 2).Checked = False
					optHiArm(i * 2 + 1).Checked = False
			End Select
			
			txtLoLvl(i).Text = ByteData(7 + i * 30)
			txtHiLvl(i).Text = ByteData(8 + i * 30)
			
			' Any other count leaves the existing selection unchanged.
			Select Case ByteData(9 + i * 30)
				Case 2
					optNumPts(i * 3).Checked = True
				Case 3
					optNumPts(i * 3 + 1).Checked = True
				Case 5
					optNumPts(i * 3 + 2).Checked = True
			End Select
		Next i
		
		'UPGRADE_WARNING: Lower bound of collection cmdSetLevel has changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BB6-C729-475C-8BB5-FB63881FA1F2"'
		For i = LBound(cmdSetLevel) To UBound(cmdSetLevel)
			cmdSetLevel(i).Enabled = False
		Next i
		
		'UPGRADE_WARNING: Lower bound of collection cmdSaveConfig has changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BB6-C729-475C-8BB5-FB63881FA1F2"'
		For i = LBound(cmdSaveConfig) To UBound(cmdSaveConfig)
			cmdSaveConfig(i).Enabled = False
		Next i
	End Sub
	
	Public Sub ReadLiveData()
		
		Dim ByteData() As Byte
		Dim i As Integer
		Dim iTableNum As Byte
		
		' The live table is always the configuration table plus one.
		Select Case CLng(ffrmConnect.oCH_IDENT.CustPN)
			Case 5008400, 5009378
				iTableNum = 15 ' Unleaded IAA control head
			Case 5008401, 5008402, 5008403, 5009377
				iTableNum = 17 ' Diesel FTV control head
		End Select

		' 24 bytes = 4 tanks * 6 bytes.
		ByteData = ffrmConnect.oComm.CCP_DIAG_SVC_UPLOAD(0, 24, 0, 0, 2, iTableNum, False)
		
		If IsArrayAllocated(ByteData) = False Then
			Exit Sub
		End If
		
		For i = 0 To 3
			' Only the first two bytes of each tank are shown, with the raw value divided by 256:
			' 12928 shows as 50.5.
			Text1(i).Text = Format(Byte2(ByteData(i * 6), ByteData(i * 6 + 1), True) / 256, "##0.0")
		Next i
		
	End Sub
	
	''' <summary>
	''' Direction 0 is gallons to litres and 1 is litres to gallons. Any other value returns 0.
	''' </summary>
	Function Conv_Vol(ByVal vol As Single, ByVal direction As Byte) As Single
		
		If direction = 0 Then
			Conv_Vol = vol * 3.785412
		ElseIf direction = 1 Then 
			Conv_Vol = vol * 0.2641721
		Else
			Conv_Vol = 0
		End If
		
	End Function
	
End Class
