' Drives three 37-shot patterns fired by enemies, plus a laser tied to enemy 47 or 48, all held in
' shared Form1 arrays indexed by enemy and slot. A Set routine decides when to fire. It either
' releases one slot every second call on a 72-call counter or releases all 37 slots at once, and
' each slot goes to a Put routine that fills in position and speed only if the slot is idle. Each
' Move routine then steps every active shot along a heading that turns 10 degrees per slot, parks
' shots that leave the screen, and clears their active flag so Put can reuse them. Move also
' compares each shot with the player's position and sets ch_Jiki1_1_BonBon to 1 on contact, while
' the laser follows its enemy and is reset by its Init routine once it leaves wide bounds.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Advances enemy Kazu0's firing counter by one per call. On each even count from 2 to 72 it
	''' asks Put for slot count/2, so one 72-call cycle requests slots 1 to 36, one every other
	''' call. Example: a counter at 9 becomes 10 and slot 5 is requested; on the next call it
	''' becomes 11 and nothing fires.
	''' </summary>
	Public Sub SetTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer)
		
		ch_Teki1_1_Val36_1_2_3_cnt (Kazu0) = ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) + 1
		' The count-zero branch for slot 0 fires only when the counter held -1 on entry, since the
		' wrap below sets it to 0 and the next call raises it to 1.
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 0)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 2 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 1)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 4 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 2)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 6 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 3)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 8 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 4)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 10 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 5)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 12 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 6)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 14 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 7)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 16 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 8)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 18 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 9)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 20 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 10)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 22 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 11)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 24 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 12)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 26 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 13)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 28 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 14)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 30 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 15)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 32 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 16)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 34 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 17)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 36 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 18)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 38 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 19)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 40 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 20)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 42 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 21)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 44 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 22)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 46 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 23)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 48 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 24)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 50 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 25)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 52 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 26)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 54 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 27)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 56 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 28)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 58 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 29)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 60 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 30)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 62 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 31)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 64 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 32)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 66 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 33)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 68 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 34)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 70 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 35)
		End If
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 72 Then
			PutTeki1_1Val36_1_2_3(Kazu0, 36)
		End If
		
		' At 72, after slot 36 has been requested, the counter wraps to 0 so the next cycle
		' restarts at 1; any larger value found here is pulled back to 0 as well.
		If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) >= 72 Then
			ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0
		End If
		
	End Sub
	
	''' <summary>
	''' Runs over every enemy index from 0 to ch_Teki1_1_MAX and all 37 slots, moving active shots,
	''' retiring ones past the screen edges and testing each against the player.
	''' </summary>
	Public Sub MoveTeki1_1Val36_1_2_3()
		Dim i As Integer
		Dim ii As Integer
		
		For i = 0 To ch_Teki1_1_MAX
			
			' The slot index also fixes the heading, 10 degrees per slot, so slots 0 to 36 cover 0
			' to 360 degrees and slot 36 repeats slot 0's direction.
			For ii = 0 To 36
				If ch_Teki1_1_Val36_1_2_3_active(i, ii) = 1 Then
					
					' For m_Back_No 1, CInt rounds the cosine and sine before the multiply, so
					' each axis moves by -dx, 0 or +dx only. Slot 4 (220 degrees) gives cos -0.77
					' and sin -0.64, both rounded to -1, and subtracting yields a step of +dx,
					' +dy.
					If m_Back_No = 1 Then
						ch_Teki1_1_Val36_1_2_3_x(i, ii) = ch_Teki1_1_Val36_1_2_3_x(i, ii) - ch_Teki1_1_Val36_1_2_3_dx(i, ii) * CInt(Math.Cos(Math.PI + 10 * ii * Math.PI / 180))
						ch_Teki1_1_Val36_1_2_3_y(i, ii) = ch_Teki1_1_Val36_1_2_3_y(i, ii) - ch_Teki1_1_Val36_1_2_3_dy(i, ii) * CInt(Math.Sin(Math.PI + 10 * ii * Math.PI / 180))
					End If
					' For backgrounds 2 to 4 the product is rounded instead, giving true headings
					' that start at 270 degrees; slot 0 keeps x and decreases y by dy.
					If (m_Back_No = 2) Or (m_Back_No = 3) Or (m_Back_No = 4) Then
						ch_Teki1_1_Val36_1_2_3_x(i, ii) = ch_Teki1_1_Val36_1_2_3_x(i, ii) + CInt(ch_Teki1_1_Val36_1_2_3_dx(i, ii) * Math.Cos(Math.PI * 3 / 2 + 10 * ii * Math.PI / 180))
						ch_Teki1_1_Val36_1_2_3_y(i, ii) = ch_Teki1_1_Val36_1_2_3_y(i, ii) + CInt(ch_Teki1_1_Val36_1_2_3_dy(i, ii) * Math.Sin(Math.PI * 3 / 2 + 10 * ii * Math.PI / 180))
					End If
					
					' Background 5 starts the fan at 330 degrees, so slot 0 steps right and up at
					' once; any other m_Back_No value leaves active shots where they are.
					If m_Back_No = 5 Then
						ch_Teki1_1_Val36_1_2_3_x(i, ii) = ch_Teki1_1_Val36_1_2_3_x(i, ii) + CInt(ch_Teki1_1_Val36_1_2_3_dx(i, ii) * Math.Cos(Math.PI * 2 - Math.PI / 6 + 10 * ii * Math.PI / 180))
						ch_Teki1_1_Val36_1_2_3_y(i, ii) = ch_Teki1_1_Val36_1_2_3_y(i, ii) + CInt(ch_Teki1_1_Val36_1_2_3_dy(i, ii) * Math.Sin(Math.PI * 2 - Math.PI / 6 + 10 * ii * Math.PI / 180))
					End If
					
				End If
				
				' The edge test runs for every slot, active or not. Anything more than 30 pixels
				' beyond the B1280 by B720 area is parked far off-screen with zero speed and its
				' active flag cleared, which is what lets Put reuse the slot. Parked slots keep
				' failing this test and are reset again each frame.
				If ch_Teki1_1_Val36_1_2_3_x(i, ii) <= 0 - 30 Or ch_Teki1_1_Val36_1_2_3_x(i, ii) >= B1280 + 30 Or ch_Teki1_1_Val36_1_2_3_y(i, ii) <= 0 - 30 Or ch_Teki1_1_Val36_1_2_3_y(i, ii) >= B720 + 30 Then
					
					ch_Teki1_1_Val36_1_2_3_x(i, ii) = 0 - 2550
					ch_Teki1_1_Val36_1_2_3_y(i, ii) = 0 - 3550
					ch_Teki1_1_Val36_1_2_3_dx(i, ii) = 0
					ch_Teki1_1_Val36_1_2_3_dy(i, ii) = 0
					ch_Teki1_1_Val36_1_2_3_active(i, ii) = 0
				End If
				
				
				' Only shots with positive x are tested, so parked slots never hit. A hit needs
				' the shot's offset from the player to lie within 10 to 30 on both axes. Example:
				' player at (100, 200) and shot at (120, 215) give offsets 20 and 15 and set
				' ch_Jiki1_1_BonBon to 1, while a shot at (105, 215) misses.
				If ch_Teki1_1_Val36_1_2_3_x(i, ii) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						
						
						If 10 <= ch_Teki1_1_Val36_1_2_3_x(i, ii) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_3_x(i, ii) - ch_Jiki1_1_Px <= 30 Then
							If 10 <= ch_Teki1_1_Val36_1_2_3_y(i, ii) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_3_y(i, ii) - ch_Jiki1_1_Py <= 30 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
			Next 
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Starts a slot only if it is idle, placing it 30 pixels right of and below enemy Kazu0's
	''' position with speed 16 on both axes; calls on a busy slot are ignored.
	''' </summary>
	Public Sub PutTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 0 Then
			
			ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0 + 20.0
			ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0 + 20.0
			ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	
	''' <summary>
	''' Same 72-call cycle as the 1_2_3 counter, one slot every other call, feeding the 1_2_4 arrays
	''' through its Put.
	''' </summary>
	Public Sub SetTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer)
		
		ch_Teki1_1_Val36_1_2_4_cnt (Kazu0) = ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) + 1
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 0)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 2 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 1)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 4 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 2)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 6 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 3)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 8 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 4)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 10 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 5)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 12 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 6)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 14 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 7)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 16 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 8)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 18 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 9)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 20 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 10)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 22 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 11)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 24 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 12)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 26 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 13)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 28 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 14)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 30 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 15)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 32 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 16)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 34 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 17)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 36 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 18)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 38 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 19)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 40 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 20)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 42 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 21)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 44 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 22)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 46 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 23)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 48 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 24)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 50 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 25)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 52 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 26)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 54 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 27)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 56 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 28)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 58 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 29)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 60 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 30)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 62 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 31)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 64 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 32)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 66 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 33)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 68 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 34)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 70 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 35)
		End If
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 72 Then
			PutTeki1_1Val36_1_2_4(Kazu0, 36)
		End If
		
		If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) >= 72 Then
			ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0
		End If
		
	End Sub
	
	Public Sub MoveTeki1_1Val36_1_2_4()
		Dim i As Integer
		Dim ii As Integer
		
		For i = 0 To ch_Teki1_1_MAX
			
			For ii = 0 To 36
				If ch_Teki1_1_Val36_1_2_4_active(i, ii) = 1 Then
					
					' Background 1 uses the same rounded-sign stepping as the 1_2_3 pattern, so
					' each axis moves by 16, 0 or -16.
					If m_Back_No = 1 Then
						ch_Teki1_1_Val36_1_2_4_x(i, ii) = ch_Teki1_1_Val36_1_2_4_x(i, ii) - ch_Teki1_1_Val36_1_2_4_dx(i, ii) * CInt(Math.Cos(Math.PI + 10 * ii * Math.PI / 180))
						ch_Teki1_1_Val36_1_2_4_y(i, ii) = ch_Teki1_1_Val36_1_2_4_y(i, ii) - ch_Teki1_1_Val36_1_2_4_dy(i, ii) * CInt(Math.Sin(Math.PI + 10 * ii * Math.PI / 180))
					End If
					' Backgrounds 2 to 5 start the fan at 0 degrees. With speed 16, slot 0 adds 16
					' to x, and slot 9 (90 degrees) adds 0 to x and 16 to y, since 16 times the
					' tiny cosine rounds to 0.
					If (m_Back_No = 2) Or (m_Back_No = 3) Or (m_Back_No = 4) Or (m_Back_No = 5) Then
						ch_Teki1_1_Val36_1_2_4_x(i, ii) = ch_Teki1_1_Val36_1_2_4_x(i, ii) + CInt(ch_Teki1_1_Val36_1_2_4_dx(i, ii) * Math.Cos(0 + 10 * ii * Math.PI / 180))
						ch_Teki1_1_Val36_1_2_4_y(i, ii) = ch_Teki1_1_Val36_1_2_4_y(i, ii) + CInt(ch_Teki1_1_Val36_1_2_4_dy(i, ii) * Math.Sin(0 + 10 * ii * Math.PI / 180))
					End If
					
				End If
				
				' Same 30-pixel edge retirement as the 1_2_3 shots, freeing the slot for
				' PutTeki1_1Val36_1_2_4.
				If ch_Teki1_1_Val36_1_2_4_x(i, ii) <= 0 - 30 Or ch_Teki1_1_Val36_1_2_4_x(i, ii) >= B1280 + 30 Or ch_Teki1_1_Val36_1_2_4_y(i, ii) <= 0 - 30 Or ch_Teki1_1_Val36_1_2_4_y(i, ii) >= B720 + 30 Then
					
					ch_Teki1_1_Val36_1_2_4_x(i, ii) = 0 - 2550
					ch_Teki1_1_Val36_1_2_4_y(i, ii) = 0 - 3550
					ch_Teki1_1_Val36_1_2_4_dx(i, ii) = 0
					ch_Teki1_1_Val36_1_2_4_dy(i, ii) = 0
					ch_Teki1_1_Val36_1_2_4_active(i, ii) = 0
				End If
				
				
				' Same 10-to-30 hit box against the player as the 1_2_3 shots.
				If ch_Teki1_1_Val36_1_2_4_x(i, ii) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						
						
						If 10 <= ch_Teki1_1_Val36_1_2_4_x(i, ii) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_4_x(i, ii) - ch_Jiki1_1_Px <= 30 Then
							If 10 <= ch_Teki1_1_Val36_1_2_4_y(i, ii) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_4_y(i, ii) - ch_Jiki1_1_Py <= 30 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
			Next 
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Arms an idle slot 10 pixels right of and below enemy Kazu0, with speed 20 on both axes and
	''' its acnt counter cleared.
	''' </summary>
	Public Sub PutTeki1_1Val36e_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 0 Then
			
			ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10.0
			ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10.0
			ch_Teki1_1_Val36e_1_1_dx(Kazu0, Kazu1) = 20
			ch_Teki1_1_Val36e_1_1_dy(Kazu0, Kazu1) = 20
			ch_Teki1_1_Val36e_1_1_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	
	''' <summary>
	''' Requests all 37 slots in one call, giving a full ring in 10-degree steps; slots still in
	''' flight are skipped by Put.
	''' </summary>
	Public Sub SetTeki1_1Val36e_1_1(ByVal Kazu0 As Integer)
		Dim ii As Integer
		
		For ii = 0 To 36
			PutTeki1_1Val36e_1_1(Kazu0, ii)
		Next 
	End Sub
	
	Public Sub MoveTeki1_1Val36e_1_1()
		Dim i As Integer
		Dim ii As Integer
		
		For i = 0 To ch_Teki1_1_MAX
			
			For ii = 0 To 36
				If ch_Teki1_1_Val36e_1_1_active(i, ii) = 1 Then
					
					
					' x subtracts the cosine term while y adds the sine term, so slot 0 travels
					' left 20 per frame and slot 9 (90 degrees) travels down 20 per frame.
					ch_Teki1_1_Val36e_1_1_x(i, ii) = ch_Teki1_1_Val36e_1_1_x(i, ii) - CInt(ch_Teki1_1_Val36e_1_1_dx(i, ii) * Math.Cos(10 * ii * Math.PI / 180))
					ch_Teki1_1_Val36e_1_1_y(i, ii) = ch_Teki1_1_Val36e_1_1_y(i, ii) + CInt(ch_Teki1_1_Val36e_1_1_dy(i, ii) * Math.Sin(10 * ii * Math.PI / 180))
					
				End If
				
				' Retirement depends on slot 0 alone, with margins of 530 pixels horizontally and
				' 1030 vertically, so an enemy's whole ring is cleared together. Once slot 0
				' passes x -530, it is parked at -2550 while ii is 0, and the same test then holds
				' for slots 1 to 36 in that pass and clears them too.
				If ch_Teki1_1_Val36e_1_1_x(i, 0) <= 0 - 530 Or ch_Teki1_1_Val36e_1_1_x(i, 0) >= B1280 + 30 + 500 Or ch_Teki1_1_Val36e_1_1_y(i, 0) <= 0 - 1030 Or ch_Teki1_1_Val36e_1_1_y(i, 0) >= B720 + 30 + 1000 Then
					
					ch_Teki1_1_Val36e_1_1_x(i, ii) = 0 - 2550
					ch_Teki1_1_Val36e_1_1_y(i, ii) = 0 - 3550
					ch_Teki1_1_Val36e_1_1_dx(i, ii) = 0
					ch_Teki1_1_Val36e_1_1_dy(i, ii) = 0
					ch_Teki1_1_Val36e_1_1_active(i, ii) = 0
				End If
				
				
				' Same 10-to-30 hit box as the other patterns; parked slots have negative x and
				' are skipped.
				If ch_Teki1_1_Val36e_1_1_x(i, ii) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						
						If 10 <= ch_Teki1_1_Val36e_1_1_x(i, ii) - ch_Jiki1_1_Px And ch_Teki1_1_Val36e_1_1_x(i, ii) - ch_Jiki1_1_Px <= 30 Then
							If 10 <= ch_Teki1_1_Val36e_1_1_y(i, ii) - ch_Jiki1_1_Py And ch_Teki1_1_Val36e_1_1_y(i, ii) - ch_Jiki1_1_Py <= 30 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
				
			Next 
			
		Next 
		
	End Sub
	
	''' <summary>
	''' Parks the enemy-47 laser at (-5550, -5550) and zeroes its speed, counters and active flag;
	''' Move calls this whenever the laser leaves its wide bounds.
	''' </summary>
	Public Sub InitTeki1_1_E47_B_Laser1_1()
		'Wakuti1280x720 (焼き付き) 用左移動Laser1 -   7/07/05 (木)  4:05:13
		
		ch_Teki1_1_E47_B_Laser1_1_Px = 0 - 5550
		ch_Teki1_1_E47_B_Laser1_1_Py = 0 - 5550
		ch_Teki1_1_E47_B_Laser1_1_Dx = 0
		ch_Teki1_1_E47_B_Laser1_1_Dy = 0
		ch_Teki1_1_E47_B_Laser1_1_Active = 0
		ch_Teki1_1_E47_B_Laser1_1_acnt = 0
		ch_Teki1_1_E47_B_Laser1_1_acnt2 = 0
		
		ch_Teki1_1_E47_B_Laser1_1_cnt = 0
	End Sub
	
	''' <summary>
	''' Arms the laser only when idle and anchors it to enemy 47 at offsets -156 and -195: an enemy
	''' at (600, 300) places it at (444, 105).
	''' </summary>
	Public Sub PutTeki1_1_E47_B_Laser1_1()
		
		
		If ch_Teki1_1_E47_B_Laser1_1_Active = 0 Then
			ch_Teki1_1_E47_B_Laser1_1_Px = ch_Teki1_1_Px(47) + 15 - 171
			ch_Teki1_1_E47_B_Laser1_1_Py = ch_Teki1_1_Py(47) + 15 - 210
			
			
			
			ch_Teki1_1_E47_B_Laser1_1_Dx = 0
			ch_Teki1_1_E47_B_Laser1_1_Dy = 0
			ch_Teki1_1_E47_B_Laser1_1_acnt = 0
			ch_Teki1_1_E47_B_Laser1_1_acnt2 = 0
			
			ch_Teki1_1_E47_B_Laser1_1_cnt = 0
			
			ch_Teki1_1_E47_B_Laser1_1_Active = 1
		End If
	End Sub
	
	Public Sub SetTeki1_1_E47_B_Laser1_1()
		' The laser is armed only while enemy 47 is not hit and its Rt1_1 value is exactly 51.
		If ch_Teki1_1_BonBon(47) = 0 And ch_Teki1_1_Rt1_1(47) = 51 Then
			PutTeki1_1_E47_B_Laser1_1()
		End If
	End Sub
	
	Public Sub MoveTeki1_1_E47_B_Laser1_1()
		'Wakuti1280x720 (焼き付き) 用左移動Laser1 -   7/07/05 (木)  4:05:13
		
		If ch_Teki1_1_E47_B_Laser1_1_Active = 1 And ch_Teki1_1_BonBon(47) = 0 Then
			
			' While the laser is active and enemy 47 is not hit, it is re-anchored to the enemy
			' each frame with the same offsets as Put, so it moves with its enemy.
			ch_Teki1_1_E47_B_Laser1_1_Px = ch_Teki1_1_Px(47) + 15 - 171
			ch_Teki1_1_E47_B_Laser1_1_Py = ch_Teki1_1_Py(47) + 15 - 210
			
			
			
		End If
		
		' Bounds allow 800 pixels horizontally and 200 vertically beyond the screen. The parked
		' position fails this test, so Init runs again on every frame while the laser is idle,
		' which leaves the fields unchanged.
		If ch_Teki1_1_E47_B_Laser1_1_Px <= 0 - 800 Or ch_Teki1_1_E47_B_Laser1_1_Px >= B1280 + 800 Or ch_Teki1_1_E47_B_Laser1_1_Py <= 0 - 200 Or ch_Teki1_1_E47_B_Laser1_1_Py >= B720 + 200 Then
			InitTeki1_1_E47_B_Laser1_1()
		End If
		
		
		' The test reduces to laser Py between player Py and player Py + 40, and laser Px at least
		' player Px + 256 yet no more than player Px + 40 + acnt. The horizontal part can
		' therefore hold only when acnt is 216 or more.
		If ch_Teki1_1_E47_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E47_B_Laser1_1_Px - ch_Teki1_1_E47_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 40 And ch_Teki1_1_E47_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_E47_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 20 Then
			ch_Jiki1_1_BonBon = 1
		End If
	End Sub
	
	''' <summary>
	''' Enemy-48 counterpart of the E47 laser reset, with the same parked position and zeroed
	''' fields.
	''' </summary>
	Public Sub InitTeki1_1_E48_B_Laser1_1()
		'Wakuti1280x720 (焼き付き) 用左移動Laser1 -   7/07/05 (木)  4:05:13
		
		ch_Teki1_1_E48_B_Laser1_1_Px = 0 - 5550
		ch_Teki1_1_E48_B_Laser1_1_Py = 0 - 5550
		ch_Teki1_1_E48_B_Laser1_1_Dx = 0
		ch_Teki1_1_E48_B_Laser1_1_Dy = 0
		ch_Teki1_1_E48_B_Laser1_1_Active = 0
		ch_Teki1_1_E48_B_Laser1_1_acnt = 0
		ch_Teki1_1_E48_B_Laser1_1_acnt2 = 0
		
		ch_Teki1_1_E48_B_Laser1_1_cnt = 0
	End Sub
	
	''' <summary>
	''' Arms the enemy-48 laser only when idle, using the same -156 and -195 offsets from enemy 48
	''' that the E47 laser takes from enemy 47.
	''' </summary>
	Public Sub PutTeki1_1_E48_B_Laser1_1()
		
		
		If ch_Teki1_1_E48_B_Laser1_1_Active = 0 Then
			ch_Teki1_1_E48_B_Laser1_1_Px = ch_Teki1_1_Px(48) + 15 - 171
			ch_Teki1_1_E48_B_Laser1_1_Py = ch_Teki1_1_Py(48) + 15 - 210
			
			
			
			ch_Teki1_1_E48_B_Laser1_1_Dx = 0
			ch_Teki1_1_E48_B_Laser1_1_Dy = 0
			ch_Teki1_1_E48_B_Laser1_1_acnt = 0
			ch_Teki1_1_E48_B_Laser1_1_acnt2 = 0
			
			ch_Teki1_1_E48_B_Laser1_1_cnt = 0
			
			ch_Teki1_1_E48_B_Laser1_1_Active = 1
		End If
	End Sub
	
End Class
