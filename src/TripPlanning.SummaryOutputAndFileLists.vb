' Writes the trip's leg summary as a plain-text report, either to a file named after the trip-plan
' name or to QP_Print.txt, which the summary print button then passes to PrinterRoutine. Both
' writers walk legs 1 to NumLegs. They read the form's per-leg Summary text, service flags and
' selections. Each leg's comments go through StringToLines, which splits on carriage returns and
' uses StringToL to wrap long segments near 60 columns into the shared Comment array. The list-box
' handlers record the chosen aircraft or saved plan name and hand off to the matching command
' button on double-click or Enter.
Option Strict Off
Option Explicit On
Partial Public Class TripPlanning
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Writes the report to the upper-cased plan name plus .txt, relative to the current directory,
	''' replacing any file of that name. File number 1 must not already be open. Its layout matches
	''' SumToQP_Print line for line; only the file name differs.
	''' </summary>
	Private Sub SumToDisk()
		Dim TL1, TT, TT2, TT3, TT4, TT5 As String
		Dim R As Integer
		R = 0
		TL1 = Space(11) & "PritaDex (for planning ONLY) - " & Strings.Left(Today, 10)
		TT = Space(10) & "Total QP Dist.(n.mi.): " & Str(TotQPDist) & " - Total QP Time: " & TotQPTime
		TT5 = "---------------------------------------------------------------------"
		
		FileOpen(1, UCase(txtQPFileName.Text) & ".txt", OpenMode.Output)
		PrintLine(1)
		PrintLine(1)
		PrintLine(1, TAB(5), TL1)
		PrintLine(1, TAB(5), TT)
		' Right-aligns the aircraft type in 20 columns from column 50: "C550" becomes 16 spaces
		' plus "C550", and a longer type keeps only its rightmost 20 characters.
		PrintLine(1, TAB(5), txtQPFileName.Text, TAB(50), Strings.Right(Space(20) & RTrim(ACType), 20))
		
		For R = 1 To NumLegs
			PrintLine(1, TAB(5), TT5)
			PrintLine(1, TAB(5), Summary1(R))
			PrintLine(1, TAB(5), Summary2(R))
			' Legs whose FBO flag is not 1 get a three-space line in place of Summary3 and
			' Summary5, so every leg block has the same number of lines through Summary7.
			If PDefFBO(R) = 1 Then
				PrintLine(1, TAB(5), Summary3(R))
			Else
				PrintLine(1, "   ")
			End If
			PrintLine(1, TAB(5), Summary4(R))
			If PDefFBO(R) = 1 Then
				PrintLine(1, TAB(5), Summary5(R))
			Else
				PrintLine(1, "   ")
			End If
			PrintLine(1, TAB(5), Summary6(R))
			PrintLine(1, TAB(5), Summary7(R))
			'UPGRADE_WARNING: Print has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDEF2F66033"'
			PrintLine(1)
			' Each service line appears only when that leg's flag is exactly 1.
			If PDefCrew(R) = 1 Then
				PrintLine(1, Space(14) & "Crew Hotel: " & SelCrew(R))
			End If
			If PDefPax(R) = 1 Then
				PrintLine(1, Space(14) & "Pax Hotel:  " & SelPax(R))
			End If
			If PDefLimo(R) = 1 Then
				PrintLine(1, Space(14) & "Limo:       " & SelLim(R))
			End If
			If PDefCat(R) = 1 Then
				PrintLine(1, Space(14) & "Catering:   " & SelCat(R))
			End If
			
			' Empty or single-space comments are skipped.
			If LegComments(R) > " " Then
				PrintLine(1, TAB(5), "Comments:")
				' When the comment has line breaks, StringToLines ends the last segment one
				' character before the end, so this added space is what gets dropped instead of
				' the comment's final character.
				LStr = LegComments(R) & " "
				Call StringToLines()
				' StringToLines leaves NumLines one past the last filled Comment slot, hence the
				' minus one.
				For Z = 1 To NumLines - 1
					PrintLine(1, TAB(10), Comment(Z))
				Next Z
			End If
			'UPGRADE_WARNING: Print has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDEF2F66033"'
			PrintLine(1)
			
		Next R
		
		FileClose(1)
	End Sub
	
	''' <summary>
	''' Same layout as SumToDisk, but always to QP_Print.txt, the file cmdSumPrint_Click sends to
	''' PrinterRoutine.
	''' </summary>
	Private Sub SumToQP_Print()
		Dim TL1, TT, TT2, TT3, TT4, TT5 As String
		Dim R As Integer
		R = 0
		TL1 = Space(11) & "PritaDex (for planning ONLY) - " & Strings.Left(Today, 10)
		TT = Space(10) & "Total QP Dist.(n.mi.): " & Str(TotQPDist) & " - Total QP Time: " & TotQPTime
		TT5 = "---------------------------------------------------------------------"
		
		FileOpen(1, "QP_Print.txt", OpenMode.Output)
		PrintLine(1)
		PrintLine(1)
		PrintLine(1, TAB(5), TL1)
		PrintLine(1, TAB(5), TT)
		PrintLine(1, TAB(5), txtQPFileName.Text, TAB(50), Strings.Right(Space(20) & RTrim(ACType), 20))
		
		For R = 1 To NumLegs
			PrintLine(1, TAB(5), TT5)
			PrintLine(1, TAB(5), Summary1(R))
			PrintLine(1, TAB(5), Summary2(R))
			If PDefFBO(R) = 1 Then
				PrintLine(1, TAB(5), Summary3(R))
			Else
				PrintLine(1, "   ")
			End If
			PrintLine(1, TAB(5), Summary4(R))
			If PDefFBO(R) = 1 Then
				PrintLine(1, TAB(5), Summary5(R))
			Else
				PrintLine(1, "   ")
			End If
			PrintLine(1, TAB(5), Summary6(R))
			PrintLine(1, TAB(5), Summary7(R))
			'UPGRADE_WARNING: Print has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDEF2F66033"'
			PrintLine(1)
			If PDefCrew(R) = 1 Then
				PrintLine(1, Space(14) & "Crew Hotel: " & SelCrew(R))
			End If
			If PDefPax(R) = 1 Then
				PrintLine(1, Space(14) & "Pax Hotel:  " & SelPax(R))
			End If
			If PDefLimo(R) = 1 Then
				PrintLine(1, Space(14) & "Limo:       " & SelLim(R))
			End If
			If PDefCat(R) = 1 Then
				PrintLine(1, Space(14) & "Catering:   " & SelCat(R))
			End If
			
			If LegComments(R) > " " Then
				PrintLine(1, TAB(5), "Comments:")
				LStr = LegComments(R) & " "
				Call StringToLines()
				For Z = 1 To NumLines - 1
					PrintLine(1, TAB(10), Comment(Z))
				Next Z
			End If
			'UPGRADE_WARNING: Print has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDEF2F66033"'
			PrintLine(1)
			
		Next R
		
		FileClose(1)
	End Sub
	
	Private Sub SummaryPrint()
		Dim TL1, TT, TT2, TT5, TT6 As String
		Dim TT3, TT4, TT7, TT8 As String
		Dim A, V, I, X As Object
		Dim R As Integer
		Dim CL As Short
		CL = 5
		R = 0
		TL1 = Space(CL + 11) & "PritaDex (for planning ONLY) - " & Strings.Left(Today, 10)
		TT = Space(CL + 14) & "Total QP Dist.(n.mi.): " & Str(TotQPDist) & " - Total QP Time: " & TotQPTime
		TT5 = Space(CL + 5) & "---------------------------------------------------------------------"
		
		
		For R = 1 To NumLegs
			If PDefFBO(R) = 1 Then
			End If
			If PDefFBO(R) = 1 Then
			End If
			If PDefCrew(R) = 1 Then
			End If
			If PDefPax(R) = 1 Then
			End If
			If PDefLimo(R) = 1 Then
			End If
			If PDefCat(R) = 1 Then
			End If
			
			If LegComments(R) > " " Then
				LStr = LegComments(R) & " "
				Call StringToLines()
				For Z = 1 To NumLines - 1
				Next Z
			End If
			
		Next R
	End Sub
	
	
	Private Sub MiscPrint()
		If PDefCrew(I) = 1 Then
			MiscPr = "True"
		End If
		If PDefPax(I) = 1 Then
			MiscPr = "True"
		End If
		If PDefLimo(I) = 1 Then
			MiscPr = "True"
		End If
		If PDefCat(I) = 1 Then
			MiscPr = "True"
		End If
	End Sub
	
	
	''' <summary>
	''' Turns the shared LStr into wrapped lines in Comment(1) to Comment(NumLines - 1), using
	''' Segment and NumSegments as shared scratch.
	''' </summary>
	Private Sub StringToLines()
		Dim NA As String
		Dim PT() As Object
		Dim PA, MC As Object
		Dim LE, IA As Object
		Dim M1 As Short
		
		ReDim PT(25)
		LStr = LStr
		
		MC = 60
		LE = Len(LStr)
		IA = LE
		NumLines = 0
		' Starting at -1 makes the first segment begin at position 1 under the +2 offset used
		' after each break.
		PT(1) = -1
		For M1 = 1 To LE
			NA = Mid(LStr, M1, 1)
			' Only carriage returns are counted; the +2 offset below skips the character after
			' each, which in CR LF text is the line feed.
			If Asc(NA) = 13 Then
				NumLines = NumLines + 1
				PT(NumLines + 1) = M1
				NumSegments = NumLines
			End If
		Next M1
		' PT(NumLines + 2) must stay within PT's bound of 25, which allows at most 23 carriage
		' returns.
		PT(NumLines + 2) = LE
		If PT(NumLines + 1) < LE Then
			NumSegments = NumLines + 1
			NumSegs = NumSegments
		End If
		
		For M1 = 1 To NumSegments
			' For "ab" CR LF "cd " (length 7) PT is -1, 3, 7, giving Mid(...,1,2) = "ab" and
			' Mid(...,5,2) = "cd".
			Segment(M1) = Mid(LStr, PT(M1) + 2, PT(M1 + 1) - PT(M1) - 2)
		Next M1
		
		' With no break the whole string, trailing space included, is the single segment.
		If NumSegments = 1 Then
			Segment(1) = LStr
		End If
		
		NumLines = 1
		For Seg = 1 To NumSegments
			' Lines needed at 60 columns, rounded up: 130 characters give 2.17, then 3. An empty
			' segment gives 0, StringToL writes nothing for it, and blank lines between paragraphs
			' disappear.
			NumSubSegs = Len(Segment(Seg)) / 60
			If NumSubSegs - Int(NumSubSegs) > 0 Then
				NumSubSegs = Int(NumSubSegs) + 1
			End If
			NumSubSegs = Int(NumSubSegs)
			NumSegs = NumSubSegs
			If NumSubSegs = 1 Then
				Comment(NumLines) = Segment(Seg)
				NumLines = NumLines + 1
			Else
				Call StringToL()
				NumLines = NumLines + NumSubSegs
			End If
		Next Seg
	End Sub
	
	''' <summary>
	''' Wraps Segment(Seg) into Comment slots starting at NumLines, using Seg, NumLines and
	''' NumSubSegs from StringToLines. It overwrites LStr, which is no longer needed after
	''' splitting.
	''' </summary>
	Private Sub StringToL()
		Dim NA1 As String
		Dim PT1() As String
		Dim PA1, MC1, TT1 As Object
		Dim LE1, IA1, I, II As Object
		
		ReDim PT1(25)
		
		MC1 = 60
		TT1 = Len(Segment(Seg))
		LStr = Segment(Seg)
		' Tries break points from column 60 back to column 45 and cuts at the first space found.
		' Setting II to 15 ends the inner loop once a cut is made. With a 70-character segment
		' whose space falls at column 57, the first line is those 57 characters and the remaining
		' 13 go to the next Comment slot. With no space in columns 45 to 60 the cut is at column 45.
		For IA1 = NumLines To NumSubSegs + NumLines - 1
			For II = 0 To 15
				If TT1 <= MC1 Then
					MC1 = TT1
				End If
				PT1(IA1) = Strings.Left(LStr, MC1 - (II))
				If Strings.Right(PT1(IA1), 1) = " " Or II = 15 Then
					' The cut keeps the space at the end of this line, so the next line starts
					' with the following word.
					Comment(IA1) = Strings.Left(LStr, MC1 - (II))
					LStr = Strings.Right(LStr, TT1 - MC1 + (II))
					TT1 = Len(LStr)
					If TT1 <= MC1 Then
						Comment(IA1 + 1) = LStr
						' Cuts at spaces can need one line more than length/60: count the lines used.
						NumSubSegs = IA1 + 2 - NumLines
						Exit Sub
					End If
					II = 15
				End If
			Next II
			If Len(LStr) <= MC1 Then
				Comment(IA1 + 1) = LStr
				'UPGRADE_WARNING: Couldn't resolve default property of object IA1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				IA1 = NumSubSegs
				Exit For
			End If
		Next IA1
	End Sub
	
	Private Sub cmdSumPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSumPrint.Click
		' A failure while writing the print file is shown and file 1 closed, then focus returns to
		' the summary list; PrinterRoutine shows its own errors.
		On Error GoTo ErrorHandler
		' Builds QP_Print.txt first, then prints it.
		Call SumToQP_Print()
		Call PrinterRoutine()
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
		FileClose(1)
		lboSummary.Focus()
	End Sub
	
	Private Sub cmdPilPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPilPrint.Click
		On Error GoTo ErrorHandler
		' Mirrors cmdSumPrint_Click with PilotToQP_Print first; on error file 1 is closed and
		' focus goes to lboPilot.
		Call PilotToQP_Print()
		Call PrinterRoutine()
		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description)
		FileClose(1)
		lboPilot.Focus()
	End Sub
	
	Private Sub flbQPAircraft_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles flbQPAircraft.DoubleClick
		If flbQPAircraft.SelectedIndex < 0 Then Exit Sub ' nothing selected
		' Double-click records the aircraft and runs the select command at once.
		SelAC = flbQPAircraft.Items(flbQPAircraft.SelectedIndex)
		Call cmdACSelect_Click(cmdACSelect, New System.EventArgs())
	End Sub
	
	Private Sub flbQPAircraft_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles flbQPAircraft.KeyPress
		' Enter moves focus to cmdACSelect; setting KeyAscii to 0 turns the key into Chr(0) and
		' marks it handled so the list box ignores it. Other keys pass through unchanged.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
			cmdACSelect.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub flbQPAircraft_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles flbQPAircraft.SelectedIndexChanged
		If flbQPAircraft.SelectedIndex < 0 Then Exit Sub ' nothing selected
		' A plain selection only records SelAC; nothing loads until the select command runs.
		SelAC = flbQPAircraft.Items(flbQPAircraft.SelectedIndex)
	End Sub
	
	Private Sub flbQPRetrieve_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles flbQPRetrieve.DoubleClick
		If flbQPRetrieve.SelectedIndex < 0 Then Exit Sub ' nothing selected
		' Double-click records the plan name and runs the retrieve/delete command immediately.
		QPRetNm = flbQPRetrieve.Items(flbQPRetrieve.SelectedIndex)
		Call cmdRetDelQP_Click(cmdRetDelQP, New System.EventArgs())
	End Sub
	
	Private Sub flbQPRetrieve_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles flbQPRetrieve.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter moves focus to cmdRetDelQP and is swallowed, as in the aircraft list.
		If KeyAscii = 13 Then
			KeyAscii = 0
			cmdRetDelQP.Focus()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub flbQPRetrieve_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles flbQPRetrieve.SelectedIndexChanged
		If flbQPRetrieve.SelectedIndex < 0 Then Exit Sub ' nothing selected
		QPRetNm = flbQPRetrieve.Items(flbQPRetrieve.SelectedIndex)
	End Sub
End Class
