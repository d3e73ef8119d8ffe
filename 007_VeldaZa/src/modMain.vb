Module modMain

#Region "Declarations"
	''' <summary>
	''' Multipliers for the buffer size; each member's value is the number of bytes per unit.
	''' </summary>
	Public Enum bufferMulti
		bufferMultiBytes = 1
		bufferMultiKBytes = 1024
		bufferMultiMBytes = 1024000
	End Enum
	''' <summary>
	''' These defaults match the fallbacks in loadSettings, so a fresh start and a missing registry
	''' value give the same setting of 1 in M/Bytes.
	''' </summary>
	Public gIntBufferSize As Integer = 1
	Public gBumBufferMulti As bufferMulti = bufferMulti.bufferMultiMBytes
	Public gBlnStopOnDif As Boolean
	Public gBlnDispBitDifMap As Boolean

#End Region

#Region "Methods"

#Region "UI"

	Public Sub displaySettings()
		Dim cForm As frmSettings

		cForm = New frmSettings()

		With cForm
			.numBufferSize.Value = gIntBufferSize
			.pBumBufferMulti = gBumBufferMulti

			' There is no Case Else, so a multiplier outside the three enum values leaves the link
			' text as the form set it.
			Select Case gBumBufferMulti
				Case bufferMulti.bufferMultiBytes
					.lnkBufferMulti.Text = "Bytes"
				Case bufferMulti.bufferMultiKBytes
					.lnkBufferMulti.Text = "K/Bytes"
				Case bufferMulti.bufferMultiMBytes
					.lnkBufferMulti.Text = "M/Bytes"
			End Select

			.chkStopOnDiff.Checked = gBlnStopOnDif
			.chkDispBitMap.Checked = gBlnDispBitDifMap

			' The globals change only on OK and are written to the registry at once; Cancel leaves
			' both the globals and the registry untouched.
			If .ShowDialog = DialogResult.OK Then
				gIntBufferSize = CInt(.numBufferSize.Value)
				gBumBufferMulti = CType(.pBumBufferMulti, bufferMulti)
				gBlnStopOnDif = .chkStopOnDiff.Checked
				gBlnDispBitDifMap = .chkDispBitMap.Checked

				saveSettings()
			End If
		End With
		cForm.Dispose()

	End Sub

#End Region

#Region "Registry"

	Public Sub saveSettings()
		Dim cKey As Microsoft.Win32.RegistryKey
		cKey = Application.UserAppDataRegistry
		With cKey
			' Settings go to the per-user application data key; the Booleans are written as text,
			' and CBool reads them back in loadSettings.
			.SetValue("gIntBufferSize", gIntBufferSize)
			.SetValue("gBumBufferMulti", CInt(gBumBufferMulti))
			.SetValue("gBlnStopOnDif", gBlnStopOnDif)
			.SetValue("gBlnDispBitDifMap", gBlnDispBitDifMap)
		End With
		cKey.Close()
		cKey = Nothing
	End Sub

	Public Sub loadSettings()
		Dim cKey As Microsoft.Win32.RegistryKey
		cKey = Application.UserAppDataRegistry
		With cKey
			gIntBufferSize = CInt(.GetValue("gIntBufferSize", 1))
			gBumBufferMulti = CType(CInt(.GetValue("gBumBufferMulti", bufferMulti.bufferMultiMBytes)), bufferMulti)
			gBlnStopOnDif = CBool(.GetValue("gBlnStopOnDif", False))
			gBlnDispBitDifMap = CBool(.GetValue("gBlnDispBitDifMap", False))
		End With
		cKey.Close()
		cKey = Nothing
	End Sub

#End Region

#End Region


End Module
