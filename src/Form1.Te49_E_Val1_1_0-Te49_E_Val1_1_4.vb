' Spawns, moves and hit-tests groups of straight-flying shots that start from the position of
' entry 49 in the ch_Teki1_1 arrays; each suffix _0 to _4 has its own set of parallel per-slot
' arrays and a fixed launch angle. A Set routine runs the spawn schedule from ch_Teki1_1_Rt1_1(49)
' and ch_Teki1_1_BonBon(49) and calls Put with a slot index, Put fills a free slot, and Move
' advances the active slots, retires slots that leave the screen and raises ch_Jiki1_1_BonBon on
' contact. All of this state lives in Form1 fields shared across the partial class, and the
' per-suffix _cnt counter is written by both Set and Put.
Option Strict Off
Option Explicit On



Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Activates slot Kazu1 only if it is free, so calling it on a busy slot changes nothing,
	''' including the shared counter.
	''' </summary>
	Sub PutTeki1_1_Te49_E_Val1_1_0(ByVal Kazu1 As Integer)
		If ch_Teki1_1_Te49_E_Val1_1_0_active(Kazu1) = 0 Then
			
			' The spawn point is offset from entry 49's position: 188 to the left (10 - 198) and
			' 16 down.
			ch_Teki1_1_Te49_E_Val1_1_0_x(Kazu1) = CInt(ch_Teki1_1_Px(49) + 10 - 198)
			ch_Teki1_1_Te49_E_Val1_1_0_y(Kazu1) = CInt(ch_Teki1_1_Py(49) + 10 + 6)
			' Speed along each axis is 40 plus m_Back_No, so a higher m_Back_No gives faster
			' shots; with m_Back_No at 0 the step is 40.
			ch_Teki1_1_Te49_E_Val1_1_0_dx(Kazu1) = 40 + m_Back_No
			ch_Teki1_1_Te49_E_Val1_1_0_dy(Kazu1) = 40 + m_Back_No
			' 135 degrees in radians; with speed 40, Move steps CInt(40*cos) = -28 in x and
			' CInt(40*sin) = 28 in y each call.
			ch_Teki1_1_Te49_E_Val1_1_0_dr(Kazu1) = 135 * (Math.PI / 180)
			
			ch_Teki1_1_Te49_E_Val1_1_0_drt(Kazu1) = 0
			ch_Teki1_1_Te49_E_Val1_1_0_acnt(Kazu1) = 0
			
			' Resetting the shared counter here sets the spawn pace. Set counts 1 and fills slot
			' 0, then counts 1 again while slot 0 is busy, reaches 2 and fills slot 1, and so on.
			' The gap between shots therefore grows with the number of slots still in flight.
			ch_Teki1_1_Te49_E_Val1_1_0_cnt = 0
			
			' Set last, so Move only picks up the slot once all of its fields are filled.
			ch_Teki1_1_Te49_E_Val1_1_0_active(Kazu1) = 1
		End If
	End Sub
	
	
	
	
	
	''' <summary>
	''' Called once per tick. It clears the group when Rt1_1(49) is exactly 40 or 61, and it only
	''' spawns while Rt1_1(49) is within 40 to 80 inclusive and BonBon(49) is 0.
	''' </summary>
	Sub SetTeki1_1_Te49_E_Val1_1_0()
		' Because this Init runs before the spawn check on the same call, a tick at 40 or 61 wipes
		' every slot and then spawns slot 0 afresh.
		If ch_Teki1_1_Rt1_1(49) = 40 Or ch_Teki1_1_Rt1_1(49) = 61 Then InitTeki1_1_Te49_E_Val1_1_0()
		If ch_Teki1_1_BonBon(49) = 0 And (ch_Teki1_1_Rt1_1(49) >= 40 And ch_Teki1_1_Rt1_1(49) <= 80) Then
			ch_Teki1_1_Te49_E_Val1_1_0_cnt = ch_Teki1_1_Te49_E_Val1_1_0_cnt + 1
			' Only counter values 1 to 7 map to slots 0 to 6, and each value only spawns when the
			' counter is not reset in between.
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 1 Then PutTeki1_1_Te49_E_Val1_1_0(0)
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 2 Then PutTeki1_1_Te49_E_Val1_1_0(1)
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 3 Then PutTeki1_1_Te49_E_Val1_1_0(2)
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 4 Then PutTeki1_1_Te49_E_Val1_1_0(3)
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 5 Then PutTeki1_1_Te49_E_Val1_1_0(4)
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 6 Then PutTeki1_1_Te49_E_Val1_1_0(5)
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt = 7 Then PutTeki1_1_Te49_E_Val1_1_0(6)
			' This wraps the counter at 40. Because Put sets it to 0 on every successful spawn, it
			' only climbs this far when Put does nothing for long enough.
			If ch_Teki1_1_Te49_E_Val1_1_0_cnt >= 40 Then ch_Teki1_1_Te49_E_Val1_1_0_cnt = 0
		End If
	End Sub
	
	
	''' <summary>
	''' Visits every slot from 0 to MAX, inactive ones included, so the bounds and hit tests below
	''' also see slots that did not move this tick.
	''' </summary>
	Sub MoveTeki1_1_Te49_E_Val1_1_0()
		
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_0_MAX
			
			' Only active slots move. The step is recomputed from dx, dy and dr each tick and
			' truncated by CInt, so the path is a straight line in whole units.
			If ch_Teki1_1_Te49_E_Val1_1_0_active(i0) = 1 Then
				ch_Teki1_1_Te49_E_Val1_1_0_x(i0) = ch_Teki1_1_Te49_E_Val1_1_0_x(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_0_dx(i0) * Math.Cos(ch_Teki1_1_Te49_E_Val1_1_0_dr(i0)))
				ch_Teki1_1_Te49_E_Val1_1_0_y(i0) = ch_Teki1_1_Te49_E_Val1_1_0_y(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_0_dy(i0) * Math.Sin(ch_Teki1_1_Te49_E_Val1_1_0_dr(i0)))
			End If
			
			' The screen is taken as 0 to B1280 by 0 to B720, with a margin of 30 in x and 60 in y
			' before a shot is retired.
			If ch_Teki1_1_Te49_E_Val1_1_0_x(i0) <= -30 Or ch_Teki1_1_Te49_E_Val1_1_0_x(i0) >= B1280 + 30 Or ch_Teki1_1_Te49_E_Val1_1_0_y(i0) <= -60 Or ch_Teki1_1_Te49_E_Val1_1_0_y(i0) >= B720 + 60 Then
				' Parking the slot at -5550 keeps it out of the x > 0 hit test and off-screen, and
				' zeroing active frees it for Put.
				ch_Teki1_1_Te49_E_Val1_1_0_x(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_0_y(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_0_dx(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_0_dy(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_0_active(i0) = 0
			End If
			
			' Slots left at 0 by Init and slots parked at -5550 fail this test, so only shots in
			' play can hit.
			If ch_Teki1_1_Te49_E_Val1_1_0_x(i0) > 0 Then
				' With Or, the hit test runs if either the ch_Jiki1_1 object is active or its
				' BonBon is not yet set.
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					' Tests the shot's point (x+5, y+5) against an 80 by 40 box whose top-left is
					' (ch_Jiki1_1_Px, ch_Jiki1_1_Py), edges included. For example, with Px = 100,
					' x must be within 95 to 175.
					If ch_Teki1_1_Te49_E_Val1_1_0_x(i0) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te49_E_Val1_1_0_x(i0) + 5 <= ch_Jiki1_1_Px + 80 Then
						If ch_Teki1_1_Te49_E_Val1_1_0_y(i0) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te49_E_Val1_1_0_y(i0) + 5 <= ch_Jiki1_1_Py + 40 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Returns every slot of group _1 to a free, zeroed state so Put can reuse all indices.
	''' </summary>
	Sub InitTeki1_1_Te49_E_Val1_1_1()
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_1_MAX
			ch_Teki1_1_Te49_E_Val1_1_1_x(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_1_y(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_1_dx(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_1_dy(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_1_dr(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_1_drt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_1_acnt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_1_active(i0) = 0
		Next 
		
		' Zeroing the counter makes the next spawning tick in Set start again from slot 0.
		ch_Teki1_1_Te49_E_Val1_1_1_cnt = 0
		
	End Sub
	
	
	
	''' <summary>
	''' Same launch point and speed as group _0, differing only in angle, so the groups spread into
	''' a fan.
	''' </summary>
	Sub PutTeki1_1_Te49_E_Val1_1_1(ByVal Kazu1 As Integer)
		If ch_Teki1_1_Te49_E_Val1_1_1_active(Kazu1) = 0 Then
			
			ch_Teki1_1_Te49_E_Val1_1_1_x(Kazu1) = CInt(ch_Teki1_1_Px(49) + 10 - 198)
			ch_Teki1_1_Te49_E_Val1_1_1_y(Kazu1) = CInt(ch_Teki1_1_Py(49) + 10 + 6)
			ch_Teki1_1_Te49_E_Val1_1_1_dx(Kazu1) = 40 + m_Back_No
			ch_Teki1_1_Te49_E_Val1_1_1_dy(Kazu1) = 40 + m_Back_No
			' 125 degrees; with speed 40 each Move step is about -23 in x and 33 in y, a steeper
			' drop than group _0.
			ch_Teki1_1_Te49_E_Val1_1_1_dr(Kazu1) = 125 * (Math.PI / 180)
			
			ch_Teki1_1_Te49_E_Val1_1_1_drt(Kazu1) = 0
			ch_Teki1_1_Te49_E_Val1_1_1_acnt(Kazu1) = 0
			
			' As in group _0, a successful spawn restarts this group's own pacing counter. Groups
			' do not share counters, so each group paces itself independently.
			ch_Teki1_1_Te49_E_Val1_1_1_cnt = 0
			
			ch_Teki1_1_Te49_E_Val1_1_1_active(Kazu1) = 1
		End If
	End Sub
	
	
	
	
	
	''' <summary>
	''' Same schedule as group _0, driven by the same entry-49 fields, so all groups clear and spawn
	''' on the same ticks.
	''' </summary>
	Sub SetTeki1_1_Te49_E_Val1_1_1()
		If ch_Teki1_1_Rt1_1(49) = 40 Or ch_Teki1_1_Rt1_1(49) = 61 Then InitTeki1_1_Te49_E_Val1_1_1()
		If ch_Teki1_1_BonBon(49) = 0 And (ch_Teki1_1_Rt1_1(49) >= 40 And ch_Teki1_1_Rt1_1(49) <= 80) Then
			ch_Teki1_1_Te49_E_Val1_1_1_cnt = ch_Teki1_1_Te49_E_Val1_1_1_cnt + 1
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 1 Then PutTeki1_1_Te49_E_Val1_1_1(0)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 2 Then PutTeki1_1_Te49_E_Val1_1_1(1)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 3 Then PutTeki1_1_Te49_E_Val1_1_1(2)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 4 Then PutTeki1_1_Te49_E_Val1_1_1(3)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 5 Then PutTeki1_1_Te49_E_Val1_1_1(4)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 6 Then PutTeki1_1_Te49_E_Val1_1_1(5)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt = 7 Then PutTeki1_1_Te49_E_Val1_1_1(6)
			If ch_Teki1_1_Te49_E_Val1_1_1_cnt >= 40 Then ch_Teki1_1_Te49_E_Val1_1_1_cnt = 0
		End If
	End Sub
	
	
	''' <summary>
	''' Moves group _1 with the same bounds and hit box as group _0. A hit from any group sets the
	''' same ch_Jiki1_1_BonBon flag.
	''' </summary>
	Sub MoveTeki1_1_Te49_E_Val1_1_1()
		
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_1_MAX
			
			If ch_Teki1_1_Te49_E_Val1_1_1_active(i0) = 1 Then
				' cos(125 degrees) is negative, so x shrinks each tick and the shot eventually
				' leaves through the x <= -30 margin or the bottom margin.
				ch_Teki1_1_Te49_E_Val1_1_1_x(i0) = ch_Teki1_1_Te49_E_Val1_1_1_x(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_1_dx(i0) * Math.Cos(ch_Teki1_1_Te49_E_Val1_1_1_dr(i0)))
				ch_Teki1_1_Te49_E_Val1_1_1_y(i0) = ch_Teki1_1_Te49_E_Val1_1_1_y(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_1_dy(i0) * Math.Sin(ch_Teki1_1_Te49_E_Val1_1_1_dr(i0)))
			End If
			
			If ch_Teki1_1_Te49_E_Val1_1_1_x(i0) <= -30 Or ch_Teki1_1_Te49_E_Val1_1_1_x(i0) >= B1280 + 30 Or ch_Teki1_1_Te49_E_Val1_1_1_y(i0) <= -60 Or ch_Teki1_1_Te49_E_Val1_1_1_y(i0) >= B720 + 60 Then
				ch_Teki1_1_Te49_E_Val1_1_1_x(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_1_y(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_1_dx(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_1_dy(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_1_active(i0) = 0
			End If
			
			If ch_Teki1_1_Te49_E_Val1_1_1_x(i0) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_Te49_E_Val1_1_1_x(i0) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te49_E_Val1_1_1_x(i0) + 5 <= ch_Jiki1_1_Px + 80 Then
						If ch_Teki1_1_Te49_E_Val1_1_1_y(i0) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te49_E_Val1_1_1_y(i0) + 5 <= ch_Jiki1_1_Py + 40 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Clears group _2 in the same way as the other Init routines, including the pacing counter.
	''' </summary>
	Sub InitTeki1_1_Te49_E_Val1_1_2()
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_2_MAX
			ch_Teki1_1_Te49_E_Val1_1_2_x(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_2_y(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_2_dx(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_2_dy(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_2_dr(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_2_drt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_2_acnt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_2_active(i0) = 0
		Next 
		
		ch_Teki1_1_Te49_E_Val1_1_2_cnt = 0
		
	End Sub
	
	
	
	Sub PutTeki1_1_Te49_E_Val1_1_2(ByVal Kazu1 As Integer)
		If ch_Teki1_1_Te49_E_Val1_1_2_active(Kazu1) = 0 Then
			
			ch_Teki1_1_Te49_E_Val1_1_2_x(Kazu1) = CInt(ch_Teki1_1_Px(49) + 10 - 198)
			ch_Teki1_1_Te49_E_Val1_1_2_y(Kazu1) = CInt(ch_Teki1_1_Py(49) + 10 + 6)
			ch_Teki1_1_Te49_E_Val1_1_2_dx(Kazu1) = 40 + m_Back_No
			ch_Teki1_1_Te49_E_Val1_1_2_dy(Kazu1) = 40 + m_Back_No
			' 145 degrees; with speed 40 each step is about -33 in x and 23 in y, flatter than
			' group _0.
			ch_Teki1_1_Te49_E_Val1_1_2_dr(Kazu1) = 145 * (Math.PI / 180)
			
			ch_Teki1_1_Te49_E_Val1_1_2_drt(Kazu1) = 0
			ch_Teki1_1_Te49_E_Val1_1_2_acnt(Kazu1) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_2_cnt = 0
			
			ch_Teki1_1_Te49_E_Val1_1_2_active(Kazu1) = 1
		End If
	End Sub
	
	
	
	
	
	Sub SetTeki1_1_Te49_E_Val1_1_2()
		If ch_Teki1_1_Rt1_1(49) = 40 Or ch_Teki1_1_Rt1_1(49) = 61 Then InitTeki1_1_Te49_E_Val1_1_2()
		If ch_Teki1_1_BonBon(49) = 0 And (ch_Teki1_1_Rt1_1(49) >= 40 And ch_Teki1_1_Rt1_1(49) <= 80) Then
			ch_Teki1_1_Te49_E_Val1_1_2_cnt = ch_Teki1_1_Te49_E_Val1_1_2_cnt + 1
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 1 Then PutTeki1_1_Te49_E_Val1_1_2(0)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 2 Then PutTeki1_1_Te49_E_Val1_1_2(1)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 3 Then PutTeki1_1_Te49_E_Val1_1_2(2)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 4 Then PutTeki1_1_Te49_E_Val1_1_2(3)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 5 Then PutTeki1_1_Te49_E_Val1_1_2(4)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 6 Then PutTeki1_1_Te49_E_Val1_1_2(5)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt = 7 Then PutTeki1_1_Te49_E_Val1_1_2(6)
			If ch_Teki1_1_Te49_E_Val1_1_2_cnt >= 40 Then ch_Teki1_1_Te49_E_Val1_1_2_cnt = 0
		End If
	End Sub
	
	
	''' <summary>
	''' Same per-slot pass as the other groups: it moves active shots, retires those outside the
	''' margins and tests each live shot against the ch_Jiki1_1 box.
	''' </summary>
	Sub MoveTeki1_1_Te49_E_Val1_1_2()
		
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_2_MAX
			
			If ch_Teki1_1_Te49_E_Val1_1_2_active(i0) = 1 Then
				ch_Teki1_1_Te49_E_Val1_1_2_x(i0) = ch_Teki1_1_Te49_E_Val1_1_2_x(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_2_dx(i0) * Math.Cos(ch_Teki1_1_Te49_E_Val1_1_2_dr(i0)))
				ch_Teki1_1_Te49_E_Val1_1_2_y(i0) = ch_Teki1_1_Te49_E_Val1_1_2_y(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_2_dy(i0) * Math.Sin(ch_Teki1_1_Te49_E_Val1_1_2_dr(i0)))
			End If
			
			If ch_Teki1_1_Te49_E_Val1_1_2_x(i0) <= -30 Or ch_Teki1_1_Te49_E_Val1_1_2_x(i0) >= B1280 + 30 Or ch_Teki1_1_Te49_E_Val1_1_2_y(i0) <= -60 Or ch_Teki1_1_Te49_E_Val1_1_2_y(i0) >= B720 + 60 Then
				ch_Teki1_1_Te49_E_Val1_1_2_x(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_2_y(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_2_dx(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_2_dy(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_2_active(i0) = 0
			End If
			
			If ch_Teki1_1_Te49_E_Val1_1_2_x(i0) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_Te49_E_Val1_1_2_x(i0) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te49_E_Val1_1_2_x(i0) + 5 <= ch_Jiki1_1_Px + 80 Then
						If ch_Teki1_1_Te49_E_Val1_1_2_y(i0) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te49_E_Val1_1_2_y(i0) + 5 <= ch_Jiki1_1_Py + 40 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Clears group _3 so that all of its slot indices are free for Put again.
	''' </summary>
	Sub InitTeki1_1_Te49_E_Val1_1_3()
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_3_MAX
			ch_Teki1_1_Te49_E_Val1_1_3_x(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_3_y(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_3_dx(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_3_dy(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_3_dr(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_3_drt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_3_acnt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_3_active(i0) = 0
		Next 
		
		ch_Teki1_1_Te49_E_Val1_1_3_cnt = 0
		
	End Sub
	
	
	
	Sub PutTeki1_1_Te49_E_Val1_1_3(ByVal Kazu1 As Integer)
		If ch_Teki1_1_Te49_E_Val1_1_3_active(Kazu1) = 0 Then
			
			ch_Teki1_1_Te49_E_Val1_1_3_x(Kazu1) = CInt(ch_Teki1_1_Px(49) + 10 - 198)
			ch_Teki1_1_Te49_E_Val1_1_3_y(Kazu1) = CInt(ch_Teki1_1_Py(49) + 10 + 6)
			ch_Teki1_1_Te49_E_Val1_1_3_dx(Kazu1) = 40 + m_Back_No
			ch_Teki1_1_Te49_E_Val1_1_3_dy(Kazu1) = 40 + m_Back_No
			' 115 degrees, the steepest angle here; with speed 40 each step is about -17 in x and
			' 36 in y.
			ch_Teki1_1_Te49_E_Val1_1_3_dr(Kazu1) = 115 * (Math.PI / 180)
			
			ch_Teki1_1_Te49_E_Val1_1_3_drt(Kazu1) = 0
			ch_Teki1_1_Te49_E_Val1_1_3_acnt(Kazu1) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_3_cnt = 0
			
			ch_Teki1_1_Te49_E_Val1_1_3_active(Kazu1) = 1
		End If
	End Sub
	
	
	
	
	
	Sub SetTeki1_1_Te49_E_Val1_1_3()
		If ch_Teki1_1_Rt1_1(49) = 40 Or ch_Teki1_1_Rt1_1(49) = 61 Then InitTeki1_1_Te49_E_Val1_1_3()
		If ch_Teki1_1_BonBon(49) = 0 And (ch_Teki1_1_Rt1_1(49) >= 40 And ch_Teki1_1_Rt1_1(49) <= 80) Then
			ch_Teki1_1_Te49_E_Val1_1_3_cnt = ch_Teki1_1_Te49_E_Val1_1_3_cnt + 1
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 1 Then PutTeki1_1_Te49_E_Val1_1_3(0)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 2 Then PutTeki1_1_Te49_E_Val1_1_3(1)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 3 Then PutTeki1_1_Te49_E_Val1_1_3(2)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 4 Then PutTeki1_1_Te49_E_Val1_1_3(3)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 5 Then PutTeki1_1_Te49_E_Val1_1_3(4)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 6 Then PutTeki1_1_Te49_E_Val1_1_3(5)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt = 7 Then PutTeki1_1_Te49_E_Val1_1_3(6)
			If ch_Teki1_1_Te49_E_Val1_1_3_cnt >= 40 Then ch_Teki1_1_Te49_E_Val1_1_3_cnt = 0
		End If
	End Sub
	
	
	''' <summary>
	''' Group _3 uses the same movement, margin and hit rules as the other Move routines, so a
	''' change to the hit box must be repeated in each of them to keep the groups consistent.
	''' </summary>
	Sub MoveTeki1_1_Te49_E_Val1_1_3()
		
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_3_MAX
			
			If ch_Teki1_1_Te49_E_Val1_1_3_active(i0) = 1 Then
				ch_Teki1_1_Te49_E_Val1_1_3_x(i0) = ch_Teki1_1_Te49_E_Val1_1_3_x(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_3_dx(i0) * Math.Cos(ch_Teki1_1_Te49_E_Val1_1_3_dr(i0)))
				ch_Teki1_1_Te49_E_Val1_1_3_y(i0) = ch_Teki1_1_Te49_E_Val1_1_3_y(i0) + CInt(ch_Teki1_1_Te49_E_Val1_1_3_dy(i0) * Math.Sin(ch_Teki1_1_Te49_E_Val1_1_3_dr(i0)))
			End If
			
			If ch_Teki1_1_Te49_E_Val1_1_3_x(i0) <= -30 Or ch_Teki1_1_Te49_E_Val1_1_3_x(i0) >= B1280 + 30 Or ch_Teki1_1_Te49_E_Val1_1_3_y(i0) <= -60 Or ch_Teki1_1_Te49_E_Val1_1_3_y(i0) >= B720 + 60 Then
				ch_Teki1_1_Te49_E_Val1_1_3_x(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_3_y(i0) = -5550
				ch_Teki1_1_Te49_E_Val1_1_3_dx(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_3_dy(i0) = 0
				ch_Teki1_1_Te49_E_Val1_1_3_active(i0) = 0
			End If
			
			If ch_Teki1_1_Te49_E_Val1_1_3_x(i0) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_Te49_E_Val1_1_3_x(i0) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_Te49_E_Val1_1_3_x(i0) + 5 <= ch_Jiki1_1_Px + 80 Then
						If ch_Teki1_1_Te49_E_Val1_1_3_y(i0) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_Te49_E_Val1_1_3_y(i0) + 5 <= ch_Jiki1_1_Py + 40 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If
			
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Clears group _4 so that all of its slot indices are free for Put again.
	''' </summary>
	Sub InitTeki1_1_Te49_E_Val1_1_4()
		Dim i0 As Integer
		For i0 = 0 To ch_Teki1_1_Te49_E_Val1_1_4_MAX
			ch_Teki1_1_Te49_E_Val1_1_4_x(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_4_y(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_4_dx(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_4_dy(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_4_dr(i0) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_4_drt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_4_acnt(i0) = 0
			ch_Teki1_1_Te49_E_Val1_1_4_active(i0) = 0
		Next 
		
		ch_Teki1_1_Te49_E_Val1_1_4_cnt = 0
		
	End Sub
	
	
	
	Sub PutTeki1_1_Te49_E_Val1_1_4(ByVal Kazu1 As Integer)
		If ch_Teki1_1_Te49_E_Val1_1_4_active(Kazu1) = 0 Then
			
			ch_Teki1_1_Te49_E_Val1_1_4_x(Kazu1) = CInt(ch_Teki1_1_Px(49) + 10 - 198)
			ch_Teki1_1_Te49_E_Val1_1_4_y(Kazu1) = CInt(ch_Teki1_1_Py(49) + 10 + 6)
			ch_Teki1_1_Te49_E_Val1_1_4_dx(Kazu1) = 40 + m_Back_No
			ch_Teki1_1_Te49_E_Val1_1_4_dy(Kazu1) = 40 + m_Back_No
			' 155 degrees, the flattest angle here; with speed 40 each step is about -36 in x and
			' 17 in y.
			ch_Teki1_1_Te49_E_Val1_1_4_dr(Kazu1) = 155 * (Math.PI / 180)
			
			ch_Teki1_1_Te49_E_Val1_1_4_drt(Kazu1) = 0
			ch_Teki1_1_Te49_E_Val1_1_4_acnt(Kazu1) = 0
			
			ch_Teki1_1_Te49_E_Val1_1_4_cnt = 0
			
			ch_Teki1_1_Te49_E_Val1_1_4_active(Kazu1) = 1
		End If
	End Sub
	
	
	
	
	
	''' <summary>
	''' The spawn schedule for group _4, driven by the same entry-49 fields, so it spawns in step
	''' with the other groups.
	''' </summary>
	Sub SetTeki1_1_Te49_E_Val1_1_4()
		If ch_Teki1_1_Rt1_1(49) = 40 Or ch_Teki1_1_Rt1_1(49) = 61 Then InitTeki1_1_Te49_E_Val1_1_4()
		If ch_Teki1_1_BonBon(49) = 0 And (ch_Teki1_1_Rt1_1(49) >= 40 And ch_Teki1_1_Rt1_1(49) <= 80) Then
			ch_Teki1_1_Te49_E_Val1_1_4_cnt = ch_Teki1_1_Te49_E_Val1_1_4_cnt + 1
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 1 Then PutTeki1_1_Te49_E_Val1_1_4(0)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 2 Then PutTeki1_1_Te49_E_Val1_1_4(1)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 3 Then PutTeki1_1_Te49_E_Val1_1_4(2)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 4 Then PutTeki1_1_Te49_E_Val1_1_4(3)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 5 Then PutTeki1_1_Te49_E_Val1_1_4(4)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 6 Then PutTeki1_1_Te49_E_Val1_1_4(5)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt = 7 Then PutTeki1_1_Te49_E_Val1_1_4(6)
			If ch_Teki1_1_Te49_E_Val1_1_4_cnt >= 40 Then ch_Teki1_1_Te49_E_Val1_1_4_cnt = 0
		End If
	End Sub
	
	
End Class
