' Drives several enemy bullet patterns that share one lifecycle. An Init routine clears a
' pattern's slot arrays and counter. Each Set call advances a counter and passes slot numbers to
' Put, which spawns a bullet only into a free slot. Move advances the live bullets, parks any that
' leave the play area, and sets ch_Jiki1_1_BonBon to 1 when one touches the ship. The 7 and 8
' patterns keep one row of slots per enemy and aim each bullet from the ship's position at spawn,
' while the Te44 patterns serve only enemy 44 and use fixed launch angles.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Moves every enemy's seven-bullet volley, retires each bullet once it leaves the margin, and
	''' marks the ship hit on contact.
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_1_6()
		
		' Both loops run inclusive to their _MAX values, so every enemy row is scanned, including
		' rows whose enemy fired nothing.
		Dim Index0 As Integer 'elem.No
		Dim Index1 As Integer 'AttackNo
		
        For Index0 = 0 To ch_Teki1_1_MAX

            For Index1 = 0 To ch_Teki1_1_E_Val1_1_6_MAX

                If ch_Teki1_1_E_Val1_1_6_active(Index0, Index1) = 1 Then

                    ' Only live bullets move. Each step is the speed times the cosine or sine of
                    ' dr plus a fixed offset, and CInt rounds it to a whole pixel, with ties going
                    ' to even. For example, dx 34 with a combined angle whose cosine is 0.5 moves
                    ' the bullet 17 px in x.
                    ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) = ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) + CInt(ch_Teki1_1_E_Val1_1_6_dx(Index0, Index1) * Math.Cos(3.665191429188092# + ch_Teki1_1_E_Val1_1_6_dr(Index0, Index1)))
                    ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) = ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) + CInt(ch_Teki1_1_E_Val1_1_6_dy(Index0, Index1) * Math.Sin(3.665191429188092# + ch_Teki1_1_E_Val1_1_6_dr(Index0, Index1)))

                End If

                ' The current Index1 bullet retires once it is 30 px past either side or 60 px
                ' past the top or bottom.
                If ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) <= -30 Or _
                    ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) >= B1280 + 30 Or _
                    ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) <= -60 Or _
                    ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) >= B720 + 60 Then


                    ' The test above also runs for inactive slots. A parked slot at -5550 passes x
                    ' <= -30 again every frame and is parked again, while an Init slot at (0, 0)
                    ' lies inside the bounds and is left alone.
                    ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) = -5550
                    ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) = -5550
                    ch_Teki1_1_E_Val1_1_6_dx(Index0, Index1) = 0
                    ch_Teki1_1_E_Val1_1_6_dy(Index0, Index1) = 0

                    ' Clearing active frees the slot, so Put can reuse it.
                    ch_Teki1_1_E_Val1_1_6_active(Index0, Index1) = 0

                End If

                ' The hit test comes after retirement, so a bullet that left this frame is already
                ' at -5550 and cannot hit. Requiring x > 0 also skips Init slots at x 0 and any
                ' bullet at or left of the edge.
                If ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) > 0 Then


                    ' The test runs if the ship is active or not yet flagged as hit. Once BonBon
                    ' is 1 and Active is not 1, no bullet can hit.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The bullet counts as the point (x+5, y+5) and hits inside the ship's box
                        ' from (Px, Py) to (Px+80, Py+40), edges included. For example, a ship at
                        ' (100, 300) and a bullet at (170, 330) give the point (175, 335), which
                        ' is inside.
                        If ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) + 5 >= ch_Jiki1_1_Px And _
                            ch_Teki1_1_E_Val1_1_6_x(Index0, Index1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) + 5 >= ch_Jiki1_1_Py And _
                                ch_Teki1_1_E_Val1_1_6_y(Index0, Index1) + 5 <= ch_Jiki1_1_Py + 40 Then

                                ' Only the flag is set. The bullet stays live and can set the flag
                                ' again on later frames.
                                ch_Jiki1_1_BonBon = 1

                            End If

                        End If

                    End If

                End If

            Next Index1


        Next Index0

    End Sub
	''' <summary>
	''' Sets every slot of every enemy row to zero, inactive and at (0, 0), and zeroes each enemy's
	''' counter, so the next Set call starts at count 1.
	''' </summary>
	Public Sub InitTeki1_1_E_Val1_1_7()
		
		Dim Index0 As Integer
		Dim Index1 As Integer
		
        For Index0 = 0 To ch_Teki1_1_MAX

            For Index1 = 0 To ch_Teki1_1_E_Val1_1_7_MAX

                ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) = 0

                ch_Teki1_1_E_Val1_1_7_dx(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_7_dy(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_7_dr(Index0, Index1) = 0#

                ch_Teki1_1_E_Val1_1_7_drt(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_7_acnt(Index0, Index1) = 0

                ch_Teki1_1_E_Val1_1_7_active(Index0, Index1) = 0

            Next Index1

            ' This counter is per enemy, so it is reset once per row, outside the slot loop.
            ch_Teki1_1_E_Val1_1_7_cnt(Index0) = 0

        Next Index0

    End Sub
	''' <summary>
	''' Spawns into slot Kazu1 of enemy Kazu0 only if the slot is free. An occupied slot leaves
	''' everything unchanged, including the enemy's counter.
	''' </summary>
	Public Sub PutTeki1_1_E_Val1_1_7(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_E_Val1_1_7_active(Kazu0, Kazu1) = 0 Then
			
			' The spawn point is the enemy's position plus 10 on each axis, rounded by CInt
			' because the enemy coordinates may be fractional.
			ch_Teki1_1_E_Val1_1_7_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10#)
			ch_Teki1_1_E_Val1_1_7_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10#)
			
			' Equal speeds on both axes give a step length of about 34 + m_Back_No px per frame
			' along the chosen angle.
			ch_Teki1_1_E_Val1_1_7_dx(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_7_dy(Kazu0, Kazu1) = 34 + m_Back_No
			' dr is the Atan2 angle from the ship's centre (Px+40, Py+20) to the bullet's centre
			' (x+5, y+5). It is fixed at spawn and does not follow the ship afterwards. For
			' example, a bullet centre at (600, 300) and a ship centre at (400, 300) give Atan2(0,
			' 200) = 0.
			ch_Teki1_1_E_Val1_1_7_dr(Kazu0, Kazu1) = Math.Atan2(ch_Teki1_1_E_Val1_1_7_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_7_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
			
			ch_Teki1_1_E_Val1_1_7_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_7_acnt(Kazu0, Kazu1) = 0
			
			' A successful spawn restarts the enemy's count. From an all-free row, Set calls 1, 3,
			' 6, 10, 15, 21 and 28 fill slots 0 to 6. Slot k is reached only when the count climbs
			' to k+1 again while the lower slots are still live.
			ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_1_7_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	''' <summary>
	''' Each call advances enemy Kazu0's counter and maps counts 1 to 7 onto slots 0 to 6. There is
	''' no check of the enemy's own state.
	''' </summary>
	Public Sub SetTeki1_1_E_Val1_1_7(ByVal Kazu0 As Integer)
		
		ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) + 1
		
		' At most one branch per call can spawn, because a successful Put sets the counter to 0
		' and no later test here matches 0.
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 1 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 0)
		End If
		
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 2 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 1)
		End If
		
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 3 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 2)
		End If
		
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 4 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 3)
		End If
		
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 5 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 4)
		End If
		
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 6 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 5)
		End If
		
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 7 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 6)
		End If
		
		' Counts that reach an occupied slot spawn nothing and the count keeps climbing. For
		' example, with slot 0 busy and slot 1 free, count 1 does nothing and count 2 spawns. With
		' all seven slots busy, the count reaches 80 and wraps to 0.
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) >= 80 Then
			ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 0
		End If
		
	End Sub
	''' <summary>
	''' Uses the same move, retire and hit steps as the 6 pattern. Only the fixed angle added to dr
	''' differs, which bends the aimed direction by a set amount.
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_1_7()
		
		Dim Index0 As Integer 'elem.No
		Dim Index1 As Integer 'AttackNo
		
		For Index0 = 0 To ch_Teki1_1_MAX
			
			For Index1 = 0 To ch_Teki1_1_E_Val1_1_7_MAX
				
				If ch_Teki1_1_E_Val1_1_7_active(Index0, Index1) = 1 Then
					
					ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) = ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) + CInt(ch_Teki1_1_E_Val1_1_7_dx(Index0, Index1) * Math.Cos(2.443460952792061# + ch_Teki1_1_E_Val1_1_7_dr(Index0, Index1)))
					ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) = ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) + CInt(ch_Teki1_1_E_Val1_1_7_dy(Index0, Index1) * Math.Sin(2.443460952792061# + ch_Teki1_1_E_Val1_1_7_dr(Index0, Index1)))
					
				End If
				
				' The margins match the other patterns: 30 px beyond either side and 60 px beyond
				' the top or bottom.
				If ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) <= -30 Or ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) <= -60 Or ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) >= B720 + 60 Then
					
					ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) = -5550
					ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) = -5550
					ch_Teki1_1_E_Val1_1_7_dx(Index0, Index1) = 0
					ch_Teki1_1_E_Val1_1_7_dy(Index0, Index1) = 0
					
					ch_Teki1_1_E_Val1_1_7_active(Index0, Index1) = 0
					
				End If
				
				' As in the 6 pattern, parked and Init slots fail x > 0, so only on-field bullets
				' are tested.
				If ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) > 0 Then
					
					
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						' The bullet centre point (x+5, y+5) is tested against the ship's 80 by 40
						' box, edges included.
						If ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_7_x(Index0, Index1) + 5 <= ch_Jiki1_1_Px + 80 Then
							If ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_7_y(Index0, Index1) + 5 <= ch_Jiki1_1_Py + 40 Then
								
								ch_Jiki1_1_BonBon = 1
								
							End If
						End If
					End If
				End If
			Next Index1
		Next Index0
		
	End Sub
	''' <summary>
	''' Gives the 8 pattern's arrays the same zeroed, inactive start as Init for the 7 pattern.
	''' </summary>
	Public Sub InitTeki1_1_E_Val1_1_8()
		
		Dim Index0 As Integer
		Dim Index1 As Integer
		
        For Index0 = 0 To ch_Teki1_1_MAX

            For Index1 = 0 To ch_Teki1_1_E_Val1_1_8_MAX

                ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) = 0

                ch_Teki1_1_E_Val1_1_8_dx(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_8_dy(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_8_dr(Index0, Index1) = 0#

                ch_Teki1_1_E_Val1_1_8_drt(Index0, Index1) = 0
                ch_Teki1_1_E_Val1_1_8_acnt(Index0, Index1) = 0

                ch_Teki1_1_E_Val1_1_8_active(Index0, Index1) = 0

            Next Index1

            ch_Teki1_1_E_Val1_1_8_cnt(Index0) = 0

        Next Index0

    End Sub
	''' <summary>
	''' Spawns the same way as the 7 pattern's Put: the point and speed come from enemy Kazu0, the
	''' aim comes from the ship, and the enemy's counter resets on success.
	''' </summary>
	Public Sub PutTeki1_1_E_Val1_1_8(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_E_Val1_1_8_active(Kazu0, Kazu1) = 0 Then
			
			ch_Teki1_1_E_Val1_1_8_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10#)
			ch_Teki1_1_E_Val1_1_8_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10#)
			
			ch_Teki1_1_E_Val1_1_8_dx(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_8_dy(Kazu0, Kazu1) = 34 + m_Back_No
			' The aim uses the same centre offsets as the 7 pattern, +5 for the bullet and +40,
			' +20 for the ship.
			ch_Teki1_1_E_Val1_1_8_dr(Kazu0, Kazu1) = Math.Atan2(ch_Teki1_1_E_Val1_1_8_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_8_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
			
			ch_Teki1_1_E_Val1_1_8_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_8_acnt(Kazu0, Kazu1) = 0
			
			ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_1_8_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	''' <summary>
	''' Uses the same schedule as the 7 pattern. Counts 1 to 7 try slots 0 to 6, a spawn resets the
	''' count, and a full row wraps at 80.
	''' </summary>
	Public Sub SetTeki1_1_E_Val1_1_8(ByVal Kazu0 As Integer)
		
		ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) + 1
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 1 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 0)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 2 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 1)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 3 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 2)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 4 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 3)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 5 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 4)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 6 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 5)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 7 Then
			PutTeki1_1_E_Val1_1_8(Kazu0, 6)
		End If
		
		If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) >= 80 Then
			ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 0
		End If
		
	End Sub
	''' <summary>
	''' Only the fixed angle offset added to dr differs from the 6 and 7 patterns.
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_1_8()
		
		Dim Index0 As Integer 'elem.No
		Dim Index1 As Integer 'AttackNo
		
		For Index0 = 0 To ch_Teki1_1_MAX
			
			For Index1 = 0 To ch_Teki1_1_E_Val1_1_8_MAX
				
				If ch_Teki1_1_E_Val1_1_8_active(Index0, Index1) = 1 Then
					
					ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) = ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) + CInt(ch_Teki1_1_E_Val1_1_8_dx(Index0, Index1) * Math.Cos(3.839724354387525# + ch_Teki1_1_E_Val1_1_8_dr(Index0, Index1)))
					ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) = ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) + CInt(ch_Teki1_1_E_Val1_1_8_dy(Index0, Index1) * Math.Sin(3.839724354387525# + ch_Teki1_1_E_Val1_1_8_dr(Index0, Index1)))
					
				End If
				
				' The parking values -5550 keep retired bullets out of the x > 0 hit test that
				' follows.
				If ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) <= -30 Or ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) >= B1280 + 30 Or ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) <= -60 Or ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) >= B720 + 60 Then
					
					ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) = -5550
					ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) = -5550
					ch_Teki1_1_E_Val1_1_8_dx(Index0, Index1) = 0
					ch_Teki1_1_E_Val1_1_8_dy(Index0, Index1) = 0
					
					ch_Teki1_1_E_Val1_1_8_active(Index0, Index1) = 0
					
				End If
				
				If ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) > 0 Then
					
					
					' The same gate as the other patterns applies: the test runs while the ship is
					' active or not yet hit.
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						If ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_8_x(Index0, Index1) + 5 <= ch_Jiki1_1_Px + 80 Then
							If ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_8_y(Index0, Index1) + 5 <= ch_Jiki1_1_Py + 40 Then
								
								ch_Jiki1_1_BonBon = 1
								
							End If
						End If
					End If
				End If
			Next Index1
		Next Index0
		
	End Sub
	''' <summary>
	''' These arrays have one dimension, and the counter is a single value, because this pattern
	''' serves only enemy 44.
	''' </summary>
	Public Sub InitTeki1_1_Te44_E_Val1_1_0()
		
		Dim Index0 As Integer
		
        For Index0 = 0 To ch_Teki1_1_Te44_E_Val1_1_0_MAX

            ch_Teki1_1_Te44_E_Val1_1_0_x(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_0_y(Index0) = 0

            ch_Teki1_1_Te44_E_Val1_1_0_dx(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_0_dy(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_0_dr(Index0) = 0#

            ch_Teki1_1_Te44_E_Val1_1_0_drt(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_0_acnt(Index0) = 0

            ch_Teki1_1_Te44_E_Val1_1_0_active(Index0) = 0

        Next Index0

        ' The shared counter is cleared once after the loop.
        ch_Teki1_1_Te44_E_Val1_1_0_cnt = 0

    End Sub
	''' <summary>
	''' Spawns a bullet from enemy 44 into slot Kazu1 only if that slot is free. A successful spawn
	''' resets the shared counter, so slots fill on the same widening schedule as the per-enemy
	''' patterns.
	''' </summary>
	Public Sub PutTeki1_1_Te44_E_Val1_1_0(ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_Te44_E_Val1_1_0_active(Kazu1) = 0 Then
			
			' The spawn point is 4 px right of and 76 px below enemy 44's position. For example,
			' Px 500 and Py 200 give (504, 276).
			ch_Teki1_1_Te44_E_Val1_1_0_x(Kazu1) = CInt(ch_Teki1_1_Px(44) + 10# - 6#)
			ch_Teki1_1_Te44_E_Val1_1_0_y(Kazu1) = CInt(ch_Teki1_1_Py(44) + 10# + 66#)
			
			ch_Teki1_1_Te44_E_Val1_1_0_dx(Kazu1) = 25 + m_Back_No
			ch_Teki1_1_Te44_E_Val1_1_0_dy(Kazu1) = 25 + m_Back_No
			' The angle is fixed rather than aimed, so every bullet of this pattern follows the
			' same straight line from the spawn point.
			ch_Teki1_1_Te44_E_Val1_1_0_dr(Kazu1) = 0.7853981633974483#
			
			ch_Teki1_1_Te44_E_Val1_1_0_drt(Kazu1) = 0
			ch_Teki1_1_Te44_E_Val1_1_0_acnt(Kazu1) = 0
			
			ch_Teki1_1_Te44_E_Val1_1_0_cnt = 0
			ch_Teki1_1_Te44_E_Val1_1_0_active(Kazu1) = 1
			
		End If
		
	End Sub
	''' <summary>
	''' Counting happens only while enemy 44's BonBon flag is 0 and its x lies from -300 to B1280 -
	''' 60. Outside that range the counter freezes and nothing spawns.
	''' </summary>
	Public Sub SetTeki1_1_Te44_E_Val1_1_0()
		
		If ch_Teki1_1_BonBon(44) = 0 And ch_Teki1_1_Px(44) >= -300 And ch_Teki1_1_Px(44) <= B1280 - 60 Then
			
			ch_Teki1_1_Te44_E_Val1_1_0_cnt = ch_Teki1_1_Te44_E_Val1_1_0_cnt + 1
			
			' Counts 1 to 7 map to slots 0 to 6. A spawn resets the count to 0, so at most one
			' slot fills per call.
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 1 Then
				PutTeki1_1_Te44_E_Val1_1_0(0)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 2 Then
				PutTeki1_1_Te44_E_Val1_1_0(1)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 3 Then
				PutTeki1_1_Te44_E_Val1_1_0(2)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 4 Then
				PutTeki1_1_Te44_E_Val1_1_0(3)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 5 Then
				PutTeki1_1_Te44_E_Val1_1_0(4)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 6 Then
				PutTeki1_1_Te44_E_Val1_1_0(5)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt = 7 Then
				PutTeki1_1_Te44_E_Val1_1_0(6)
			End If
			
			' With every slot busy, the count wraps at 40, half the wrap of the 7 and 8 patterns,
			' so a freed slot is retried sooner.
			If ch_Teki1_1_Te44_E_Val1_1_0_cnt >= 40 Then
				ch_Teki1_1_Te44_E_Val1_1_0_cnt = 0
			End If
			
		End If
		
	End Sub
	''' <summary>
	''' This pattern's Move uses dr directly with no added offset.
	''' </summary>
	Public Sub MoveTeki1_1_Te44_E_Val1_1_0()
		
		Dim Index As Integer
		
        For Index = 0 To ch_Teki1_1_Te44_E_Val1_1_0_MAX

            If ch_Teki1_1_Te44_E_Val1_1_0_active(Index) = 1 Then

                ' For example, with speed 25 and an angle whose cosine is 0.6, each frame adds
                ' CInt(15.0) = 15 to x.
                ch_Teki1_1_Te44_E_Val1_1_0_x(Index) = ch_Teki1_1_Te44_E_Val1_1_0_x(Index) + CInt(ch_Teki1_1_Te44_E_Val1_1_0_dx(Index) * Math.Cos(ch_Teki1_1_Te44_E_Val1_1_0_dr(Index)))
                ch_Teki1_1_Te44_E_Val1_1_0_y(Index) = ch_Teki1_1_Te44_E_Val1_1_0_y(Index) + CInt(ch_Teki1_1_Te44_E_Val1_1_0_dy(Index) * Math.Sin(ch_Teki1_1_Te44_E_Val1_1_0_dr(Index)))

            End If

            ' These are the same 30 and 60 px margins around B1280 by B720 that the other patterns
            ' use.
            If ch_Teki1_1_Te44_E_Val1_1_0_x(Index) <= -30 Or _
                ch_Teki1_1_Te44_E_Val1_1_0_x(Index) >= B1280 + 30 Or _
                ch_Teki1_1_Te44_E_Val1_1_0_y(Index) <= -60 Or _
                ch_Teki1_1_Te44_E_Val1_1_0_y(Index) >= B720 + 60 Then


                ch_Teki1_1_Te44_E_Val1_1_0_x(Index) = -5550
                ch_Teki1_1_Te44_E_Val1_1_0_y(Index) = -5550
                ch_Teki1_1_Te44_E_Val1_1_0_dx(Index) = 0
                ch_Teki1_1_Te44_E_Val1_1_0_dy(Index) = 0

                ch_Teki1_1_Te44_E_Val1_1_0_active(Index) = 0

            End If

            ' Only bullets with x > 0 are tested, which excludes parked and Init slots.
            If ch_Teki1_1_Te44_E_Val1_1_0_x(Index) > 0 Then


                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te44_E_Val1_1_0_x(Index) + 5 >= ch_Jiki1_1_Px And _
                        ch_Teki1_1_Te44_E_Val1_1_0_x(Index) + 5 <= ch_Jiki1_1_Px + 80 Then
                        ' The hit box is the same 80 by 40 ship rectangle, tested against the
                        ' bullet point (x+5, y+5).
                        If ch_Teki1_1_Te44_E_Val1_1_0_y(Index) + 5 >= ch_Jiki1_1_Py And _
                            ch_Teki1_1_Te44_E_Val1_1_0_y(Index) + 5 <= ch_Jiki1_1_Py + 40 Then

                            ch_Jiki1_1_BonBon = 1

                        End If

                    End If

                End If

            End If

        Next Index


    End Sub
	''' <summary>
	''' Clears the second Te44 pattern's slots and shared counter the same way as the first.
	''' </summary>
	Public Sub InitTeki1_1_Te44_E_Val1_1_1()
		
		Dim Index0 As Integer
		
        For Index0 = 0 To ch_Teki1_1_Te44_E_Val1_1_1_MAX

            ch_Teki1_1_Te44_E_Val1_1_1_x(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_1_y(Index0) = 0

            ch_Teki1_1_Te44_E_Val1_1_1_dx(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_1_dy(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_1_dr(Index0) = 0#

            ch_Teki1_1_Te44_E_Val1_1_1_drt(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_1_acnt(Index0) = 0

            ch_Teki1_1_Te44_E_Val1_1_1_active(Index0) = 0

        Next Index0

        ch_Teki1_1_Te44_E_Val1_1_1_cnt = 0

    End Sub
	''' <summary>
	''' This pattern starts from the same point and speed as the first Te44 pattern but uses a
	''' different fixed angle, so the two streams spread apart.
	''' </summary>
	Public Sub PutTeki1_1_Te44_E_Val1_1_1(ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_Te44_E_Val1_1_1_active(Kazu1) = 0 Then
			
			ch_Teki1_1_Te44_E_Val1_1_1_x(Kazu1) = CInt(ch_Teki1_1_Px(44) + 10# - 6#)
			ch_Teki1_1_Te44_E_Val1_1_1_y(Kazu1) = CInt(ch_Teki1_1_Py(44) + 10# + 66#)
			
			ch_Teki1_1_Te44_E_Val1_1_1_dx(Kazu1) = 25 + m_Back_No
			ch_Teki1_1_Te44_E_Val1_1_1_dy(Kazu1) = 25 + m_Back_No
			ch_Teki1_1_Te44_E_Val1_1_1_dr(Kazu1) = 0.6108652381980153#
			
			ch_Teki1_1_Te44_E_Val1_1_1_drt(Kazu1) = 0
			ch_Teki1_1_Te44_E_Val1_1_1_acnt(Kazu1) = 0
			
			ch_Teki1_1_Te44_E_Val1_1_1_cnt = 0
			ch_Teki1_1_Te44_E_Val1_1_1_active(Kazu1) = 1
			
		End If
		
	End Sub
	Public Sub SetTeki1_1_Te44_E_Val1_1_1()
		
		' This uses the same enemy 44 gate as the first Te44 pattern. Each pattern keeps its own
		' counter, so the two can drift out of step.
		If ch_Teki1_1_BonBon(44) = 0 And ch_Teki1_1_Px(44) >= -300 And ch_Teki1_1_Px(44) <= B1280 - 60 Then
			
			ch_Teki1_1_Te44_E_Val1_1_1_cnt = ch_Teki1_1_Te44_E_Val1_1_1_cnt + 1
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 1 Then
				PutTeki1_1_Te44_E_Val1_1_1(0)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 2 Then
				PutTeki1_1_Te44_E_Val1_1_1(1)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 3 Then
				PutTeki1_1_Te44_E_Val1_1_1(2)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 4 Then
				PutTeki1_1_Te44_E_Val1_1_1(3)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 5 Then
				PutTeki1_1_Te44_E_Val1_1_1(4)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 6 Then
				PutTeki1_1_Te44_E_Val1_1_1(5)
			End If
			
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt = 7 Then
				PutTeki1_1_Te44_E_Val1_1_1(6)
			End If
			
			' The count wraps at 40 when no slot was freed.
			If ch_Teki1_1_Te44_E_Val1_1_1_cnt >= 40 Then
				ch_Teki1_1_Te44_E_Val1_1_1_cnt = 0
			End If
			
		End If
		
	End Sub
	''' <summary>
	''' The step follows dr directly, like the first Te44 pattern. Retirement and the hit test
	''' repeat the shared rules.
	''' </summary>
	Public Sub MoveTeki1_1_Te44_E_Val1_1_1()
		
		Dim Index As Integer
		
        For Index = 0 To ch_Teki1_1_Te44_E_Val1_1_1_MAX

            If ch_Teki1_1_Te44_E_Val1_1_1_active(Index) = 1 Then

                ch_Teki1_1_Te44_E_Val1_1_1_x(Index) = ch_Teki1_1_Te44_E_Val1_1_1_x(Index) + CInt(ch_Teki1_1_Te44_E_Val1_1_1_dx(Index) * Math.Cos(ch_Teki1_1_Te44_E_Val1_1_1_dr(Index)))
                ch_Teki1_1_Te44_E_Val1_1_1_y(Index) = ch_Teki1_1_Te44_E_Val1_1_1_y(Index) + CInt(ch_Teki1_1_Te44_E_Val1_1_1_dy(Index) * Math.Sin(ch_Teki1_1_Te44_E_Val1_1_1_dr(Index)))

            End If

            If ch_Teki1_1_Te44_E_Val1_1_1_x(Index) <= -30 Or _
                ch_Teki1_1_Te44_E_Val1_1_1_x(Index) >= B1280 + 30 Or _
                ch_Teki1_1_Te44_E_Val1_1_1_y(Index) <= -60 Or _
                ch_Teki1_1_Te44_E_Val1_1_1_y(Index) >= B720 + 60 Then


                ch_Teki1_1_Te44_E_Val1_1_1_x(Index) = -5550
                ch_Teki1_1_Te44_E_Val1_1_1_y(Index) = -5550
                ch_Teki1_1_Te44_E_Val1_1_1_dx(Index) = 0
                ch_Teki1_1_Te44_E_Val1_1_1_dy(Index) = 0

                ch_Teki1_1_Te44_E_Val1_1_1_active(Index) = 0

            End If

            If ch_Teki1_1_Te44_E_Val1_1_1_x(Index) > 0 Then


                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_Te44_E_Val1_1_1_x(Index) + 5 >= ch_Jiki1_1_Px And _
                        ch_Teki1_1_Te44_E_Val1_1_1_x(Index) + 5 <= ch_Jiki1_1_Px + 80 Then
                        ' The bullet point (x+5, y+5) must fall within Py to Py + 40 vertically to
                        ' flag the hit.
                        If ch_Teki1_1_Te44_E_Val1_1_1_y(Index) + 5 >= ch_Jiki1_1_Py And _
                            ch_Teki1_1_Te44_E_Val1_1_1_y(Index) + 5 <= ch_Jiki1_1_Py + 40 Then

                            ch_Jiki1_1_BonBon = 1

                        End If

                    End If

                End If

            End If

        Next Index


    End Sub
	''' <summary>
	''' Clears the third Te44 pattern's slots to (0, 0), inactive and with zero speed, and resets
	''' its counter so the next Set call starts at count 1.
	''' </summary>
	Public Sub InitTeki1_1_Te44_E_Val1_1_2()
		
		Dim Index0 As Integer
		
        For Index0 = 0 To ch_Teki1_1_Te44_E_Val1_1_2_MAX

            ch_Teki1_1_Te44_E_Val1_1_2_x(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_2_y(Index0) = 0

            ch_Teki1_1_Te44_E_Val1_1_2_dx(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_2_dy(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_2_dr(Index0) = 0#

            ch_Teki1_1_Te44_E_Val1_1_2_drt(Index0) = 0
            ch_Teki1_1_Te44_E_Val1_1_2_acnt(Index0) = 0

            ch_Teki1_1_Te44_E_Val1_1_2_active(Index0) = 0

        Next Index0

        ch_Teki1_1_Te44_E_Val1_1_2_cnt = 0

    End Sub
End Class
