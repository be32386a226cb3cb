' Builds per-row code, group and column tables from the Kke and Kss flag matrices of a KMAWS_Data
' record. It also writes and reads a one-line column-presence record for those matrices, and runs
' the plan-value and check passes over four module-level JBP_Data arrays chosen by sw: 0 and 2 use
' the _H routines, 1 and 3 the _V routines. Cal_Examine chooses Cal_Kyok or Cal_Genk by Sw_Sekkei.
' Cal_Genk_Jbp loads candidates from each element's dTK tables through Set_Jbp_TKK until the
' summed eg and sg results reach zero, then runs the hg check and prints. The nKe/gKe/pKe and
' nKs/gKs/pKs tables are shared module state written in place, and each row's entry count goes in
' column 10.
Namespace GALDEREN_SI
Partial Module Cal_Hari
	'Å@éÊï  éÂç≈è¨    éÂç≈ë   ädèáï 
	'         â≈ê≠ÇÃê}óp
	'Å@éÊï  éÂÇîíÜãõÇ°Ç™ÇËÇPÅ`ë¨óÕÇÃèáÇ…ï¿Ç◊Çƒïîçﬁó ñºÇí«â¡
	'Å@éÊï  â°ÅÀä«ñß 0=≤∞Ƹ¿Ç‚‹ﬁÇû ÇR=è»ä›Ç´ÇÃí¥Ç‚éGåÛí¥
	'Å@éÊï  èc∏àÆ•Å\î©ïtí¥ ÇR=Ω¿›¥∞èÍèóå`ìsìo ÇS=è»ä›Ç´ÇÃãÆêOíÜ
	'         â°Å⁄ä«ñß 0=≤∞Ƹ¿Ç‚‹ﬁÇû ÇS=É∆Å[ÉnÅ[îíÜäÆê¨ ëº=Ω¿›¥∞èÍèóå`ìsìo
	'Å@éÊï  èc∏àÆ•Å\î©ïtÇ»ÇµÇÃí¥
	''' <summary>
	''' Builds the horizontal code tables. Each nonzero Kke or Kss column adds one entry holding a
	''' code in nKe/nKs, a group in gKe/gKs and the column index in pKe/pKs.
	''' </summary>
	Public Sub Set_nKe_nKs_H(ByVal KMWS As Include.KMAWS_Data, ByVal ksw As Integer)
		'  â°ï˚å¸â≈ê≠éÊïîç ï»ñ⁄ÉeÅ[ÉuÉãìoò^
		Dim i, j, n, kt, p As Integer
		' Each Kke row 0 to 6 is packed on its own; p is the next free slot and ends as the row's
		' entry count. Example: a row whose only nonzero columns are 1 and 4 yields slot 0 = (code
		' 2, group 1, column 1) and slot 1 = (code 6, group 4, column 4), sets nKe(i,8) to 1 and
		' stores 2 in column 10.
		For i = 0 To 6
			p = 0
			For j = 0 To 17
				If KMWS.Kke(i, j) <> 0 Then
					' The code is not the column index: codes 1, 3 and 7 are never produced here,
					' so columns 0 to 17 map to codes 0, 2, 4, 5, 6 and 8 to 20, in column order.
					Select Case j
						Case 0  '  Å¶Ç†Ç±ÇÍ
							nKe(i, p) = 0
							gKe(i, p) = 0
							pKe(i, p) = j
							p = p + 1
						Case 1  '  å‹ÇÃîﬁéÊçÏê}ñ 
							' Columns 1, 3, 4 and 6 also raise a marker written directly at
							' nKe(i,8), not at slot p; this routine only sets it to 1 and never
							' clears it.
							nKe(i, 8) = 1
							nKe(i, p) = 2
							gKe(i, p) = 1
							pKe(i, p) = j
							p = p + 1
						Case 2  '  å‹ÇÃîﬁéÊçÏê}ñ ÅæÇPí~ï”
							' With ksw = 7, columns 2, 3, 8 and 9 keep their code but take a
							' different group, and columns 8 and 9 also change which marker they
							' set.
							If ksw = 7 Then  '  ãÆêOíÜïîéÊ	éÂﬁÇžÇÃÅ´ï”Çæ¿›Ç≈â°ÇæÇﬂ
								nKe(i, p) = 4
								gKe(i, p) = 0
							Else
								nKe(i, p) = 4
								gKe(i, p) = 2
							End If
							pKe(i, p) = j
							p = p + 1
						Case 3  '  å‹ÇÃîﬁéÊçÏê}ñ ÅæÇPí~ï”ÉfÅ[Ég
							nKe(i, 8) = 1
							If ksw = 7 Then
								nKe(i, p) = 5
								gKe(i, p) = 1
							Else
								nKe(i, p) = 5
								gKe(i, p) = 3
							End If
							pKe(i, p) = j
							p = p + 1
						Case 4  '  â°êÊí[
							nKe(i, 8) = 1
							nKe(i, p) = 6
							gKe(i, p) = 4
							pKe(i, p) = j
							p = p + 1
						Case 5  '  Å¶
							nKe(i, p) = 8
							gKe(i, p) = 5
							pKe(i, p) = j
							p = p + 1
						Case 6  '  Å¶Ç†Ç±ÇÍÇÃäOêî
							nKe(i, 8) = 1
							nKe(i, p) = 9
							gKe(i, p) = 6
							pKe(i, p) = j
							p = p + 1
						Case 7  '  êÓópÉZÉNÉVÉáÉìÇÃèIí[
							nKe(i, p) = 10
							gKe(i, p) = 5
							pKe(i, p) = j
							p = p + 1
						Case 8  '  É~ÉãÉVÅ[ÉgÇÃîíÇ∞äO
							If ksw = 7 Then
								nKe(i, p) = 11
								gKe(i, p) = 5
							Else
								' Outside ksw = 7, columns 8 and 9 write the marker at index 9 as
								' 1 and 2; column 9 is handled after column 8, so when both are
								' nonzero the marker ends as 2.
								nKe(i, 9) = 1
								nKe(i, p) = 11
								gKe(i, p) = 7
							End If
							pKe(i, p) = j
							p = p + 1
						Case 9  '  É~ÉãÉVÅ[ÉgÇÃîíÇ∞äOÅæÇPí~ï”
							If ksw = 7 Then
								nKe(i, 8) = 1
								nKe(i, p) = 12
								gKe(i, p) = 6
							Else
								nKe(i, 9) = 2
								nKe(i, p) = 12
								gKe(i, p) = 7
							End If
							pKe(i, p) = j
							p = p + 1
						Case 10  '  íÜâõåÍ
							nKe(i, p) = 13
							gKe(i, p) = 8
							pKe(i, p) = j
							p = p + 1
						Case 11  '  êrçÃÉ|ÉPÉbÉgíÜâõå“ÇËÇ›çá
							nKe(i, p) = 14
							gKe(i, p) = 9
							pKe(i, p) = j
							p = p + 1
						Case 12  '  î˚ñßåÎ±
							nKe(i, p) = 15
							gKe(i, p) = 10
							pKe(i, p) = j
							p = p + 1
						Case 13  '  í†è¨â°ï˚å¸
							nKe(i, p) = 16
							gKe(i, p) = 11
							pKe(i, p) = j
							p = p + 1
						Case 14  '  êÈí«Ãﬂå“ÇËÇ›çá
							nKe(i, p) = 17
							gKe(i, p) = 12
							pKe(i, p) = j
							p = p + 1
						Case 15  '  ç≈ëÂâ°ïù
							nKe(i, p) = 18
							gKe(i, p) = 13
							pKe(i, p) = j
							p = p + 1
						Case 16  '  Ç†Ç≠é∫å˝,èÛë‘,èÚÇ›åÎ±
							nKe(i, p) = 19
							gKe(i, p) = 14
							pKe(i, p) = j
							p = p + 1
						Case 17  '  êÿâ∫Ç∞éÊïîç ì∑
							nKe(i, p) = 20
							gKe(i, p) = 15
							pKe(i, p) = j
							p = p + 1
					End Select
				End If
			Next
			' The same count goes into column 10 of all three tables, so a reader of any one of
			' them can bound the row.
			nKe(i, 10) = p
			gKe(i, 10) = p
			pKe(i, 10) = p
		Next
		'  â°ï˚å¸â∫âõÉfÅ[É^Ç†ÇËó†ï˚å¸åÎ±èÊïîç ï»ñ⁄ÉeÅ[ÉuÉãìoò^
		For i = 0 To 3
			' Kss has only rows 0 to 3 here; the same packing fills nKs/gKs/pKs, restarting p at 0
			' for each row.
			p = 0  '  åIÇËï‘Çµèâä˙âª
			For j = 0 To 17
				If KMWS.Kss(i, j) <> 0 Then
					Select Case j
						Case 0  '  Å¶Ç†Ç±ÇÍ
							nKs(i, p) = 0
							gKs(i, p) = 0
							pKs(i, p) = j
							p = p + 1
						Case 1  '  å‹îﬁéÊí…  âºê}ñ 
							nKs(i, 8) = 1
							nKs(i, p) = 2
							gKs(i, p) = 1
							pKs(i, p) = j
							p = p + 1
						Case 2  '  å‹îﬁéÊí…  âºê}ñ ÅæÇPí~ï”
							If ksw = 7 Then  '  ãÆêOíÜïîéÊ	éÂﬁÇžÇÃÅ´ï”Çæ¿›Ç≈â°ÇæÇﬂ
								nKs(i, p) = 4
								gKs(i, p) = 0
							Else
								nKs(i, p) = 4
								gKs(i, p) = 2
							End If
							pKs(i, p) = j
							p = p + 1
						Case 3  '  å‹îﬁéÊí…  âºê}ñ ÅæÇPí~ï”ÉfÅ[Ég
							nKs(i, 8) = 1
							If ksw = 7 Then
								nKs(i, p) = 5
								gKs(i, p) = 1
							Else
								nKs(i, p) = 5
								gKs(i, p) = 3
							End If
							pKs(i, p) = j
							p = p + 1
						Case 4  '  â°êÊí[
							nKs(i, 8) = 1
							nKs(i, p) = 6
							gKs(i, p) = 4
							pKs(i, p) = j
							p = p + 1
						Case 5  '  Å¶
							nKs(i, p) = 8
							gKs(i, p) = 5
							pKs(i, p) = j
							p = p + 1
						Case 6  '  Å¶Ç†Ç±ÇÍÇÃäOêî
							nKs(i, 8) = 1
							nKs(i, p) = 9
							gKs(i, p) = 6
							pKs(i, p) = j
							p = p + 1
						Case 7  '  êÓópÉZÉNÉVÉáÉìÇÃèIí[
							nKs(i, p) = 10
							gKs(i, p) = 5
							pKs(i, p) = j
							p = p + 1
						' In this Kss pass, column 8 gets group 7 with ksw = 7 and group 5
						' otherwise, the reverse of the Kke pass above.
						Case 8  '  É~ÉãÉVÅ[ÉgÇÃîíÇ∞äO
							If ksw = 7 Then
								nKs(i, p) = 11
								gKs(i, p) = 7
							Else
								nKs(i, 9) = 1
								nKs(i, p) = 11
								gKs(i, p) = 5
							End If
							pKs(i, p) = j
							p = p + 1
						Case 9  '  É~ÉãÉVÅ[ÉgÇÃîíÇ∞äOÅæÇPí~ï”
							If ksw = 7 Then
								nKs(i, 8) = 1
								nKs(i, p) = 12
								gKs(i, p) = 6
							Else
								nKs(i, 9) = 2
								nKs(i, p) = 12
								gKs(i, p) = 7
							End If
							pKs(i, p) = j
							p = p + 1
						Case 10  '  íÜâõåÍ
							nKs(i, p) = 13
							gKs(i, p) = 8
							pKs(i, p) = j
							p = p + 1
						Case 11  '  êrçÃÉ|ÉPÉbÉgíÜâõå“ÇËÇ›çá
							nKs(i, p) = 14
							gKs(i, p) = 9
							pKs(i, p) = j
							p = p + 1
						Case 12  '  î˚ñßåÎ±
							nKs(i, p) = 15
							gKs(i, p) = 10
							pKs(i, p) = j
							p = p + 1
						Case 13  '  í†è¨â°ï˚å¸
							nKs(i, p) = 16
							gKs(i, p) = 11
							pKs(i, p) = j
							p = p + 1
						Case 14  '  êÈí«Ãﬂå“ÇËÇ›çá
							nKs(i, p) = 17
							gKs(i, p) = 12
							pKs(i, p) = j
							p = p + 1
						Case 15  '  ç≈ëÂâ°ïù
							nKs(i, p) = 18
							gKs(i, p) = 13
							pKs(i, p) = j
							p = p + 1
						Case 16  '  Ç†Ç≠é∫å˝,èÛë‘,èÚÇ›åÎ±
							nKs(i, p) = 19
							gKs(i, p) = 14
							pKs(i, p) = j
							p = p + 1
						Case 17  '  êÿâ∫Ç∞éÊïîç ì∑
							nKs(i, p) = 20
							gKs(i, p) = 15
							pKs(i, p) = j
							p = p + 1
					End Select
				End If
			Next
			nKs(i, 10) = p
			gKs(i, 10) = p
			pKs(i, 10) = p
		Next
	End Sub
	''' <summary>
	''' Same packing as Set_nKe_nKs_H with the _V column meanings. Only columns 0 to 15 have cases,
	''' so nonzero values in columns 16 and 17 add no entry and do not raise the count, and only the
	''' index-8 marker is used.
	''' </summary>
	Public Sub Set_nKe_nKs_V(ByVal KMWS As Include.KMAWS_Data, ByVal ksw As Integer)
		'  ècï˚å¸â≈ê≠éÊïîç ï»ñ⁄ÉeÅ[ÉuÉãìoò^
		Dim i, j, n, kt, p As Integer
		For i = 0 To 6
			p = 0
			For j = 0 To 17
				If KMWS.Kke(i, j) <> 0 Then
					' Codes here run 0, 1 and 3 to 16; code 2 is never produced.
					Select Case j
						Case 0  '  Å¶Ç†Ç±ÇÍ
							nKe(i, p) = 0
							gKe(i, p) = 0
							pKe(i, p) = j
							p = p + 1
						Case 1  '  ècÉìÉWÇÃèêìàñ ÇÃè„â∫
							nKe(i, p) = 1
							gKe(i, p) = 0
							pKe(i, p) = j
							p = p + 1
						Case 2  '  ècÉìÉWÇÃèêìàñ Ç…ÇífíuÇ´
							nKe(i, 8) = 1
							nKe(i, p) = 3
							gKe(i, p) = 0
							pKe(i, p) = j
							p = p + 1
						Case 3  '  ècÉìÉWÇÃèêìàñ í†è¨â°ï˚å¸
							nKe(i, p) = 4
							gKe(i, p) = 3
							pKe(i, p) = j
							p = p + 1
						Case 4  '  ècåÎâ°å¸ÉìÉWÇÃè¸â°
							' Only columns 4 and 5 change group with ksw = 7 (1 becomes 4, 2
							' becomes 5); columns 6 and 7 give the same group in both branches.
							If ksw = 7 Then
								nKe(i, p) = 5
								gKe(i, p) = 4
							Else
								nKe(i, p) = 5
								gKe(i, p) = 1
							End If
							pKe(i, p) = j
							p = p + 1
						Case 5  '  ècåÎâ°å¸ÉìÉWóaêÿÇËÇΩÇãHê˘ìﬁñÕ
							nKe(i, 8) = 1
							If ksw = 7 Then
								nKe(i, p) = 6
								gKe(i, p) = 5
							Else
								nKe(i, p) = 6
								gKe(i, p) = 2
							End If
							pKe(i, p) = j
							p = p + 1
						Case 6  '  Å∏ì˜
							If ksw = 7 Then
								nKe(i, p) = 7
								gKe(i, p) = 4
							Else
								nKe(i, p) = 7
								gKe(i, p) = 4
							End If
							pKe(i, p) = j
							p = p + 1
						Case 7  '  ècåÎâ°å¸ÉìÉW
							nKe(i, 8) = 1
							If ksw = 7 Then
								nKe(i, p) = 8
								gKe(i, p) = 5
							Else
								nKe(i, p) = 8
								gKe(i, p) = 5
							End If
							pKe(i, p) = j
							p = p + 1
						Case 8  '  êÓópÉZÉNÉVÉáÉìÇÃèIí[
							nKe(i, p) = 9
							gKe(i, p) = 6
							pKe(i, p) = j
							p = p + 1
						Case 9  '  É~ÉãÉVÅ[ÉgÇÃîíÇ∞äO
							nKe(i, p) = 10
							gKe(i, p) = 7
							pKe(i, p) = j
							p = p + 1
						Case 10  '  É`ÇÌÇª  ÉLÉIÉèÉìÇ±Ç≥ÇøÇÃê}ñ 
							nKe(i, p) = 11
							gKe(i, p) = 8
							pKe(i, p) = j
							p = p + 1
						Case 11  '  É`ÇÌÇª  ÉLÉIÉèÉìÇ±Ç≥Çø(ìåíÜâõå“âºê}ñ )
							nKe(i, p) = 12
							gKe(i, p) = 9
							pKe(i, p) = j
							p = p + 1
						Case 12  '  è¨ÉEÉCÉìÉhÉEÉåÉâ
							nKe(i, p) = 13
							gKe(i, p) = 10
							pKe(i, p) = j
							p = p + 1
						Case 13  '  è¨ÉEÉCÉìÉhÉEÉåÉâ(ìåíÜâõå“âºê}ñ )
							nKe(i, p) = 14
							gKe(i, p) = 11
							pKe(i, p) = j
							p = p + 1
						Case 14  '  è¨ÉEÉCÉìÉhÉEÉåÉâ(ìåíÜâõå“èDåÎíQÇ›çá)
							nKe(i, p) = 15
							gKe(i, p) = 12
							pKe(i, p) = j
							p = p + 1
						Case 15  '  êÿâ∫Ç∞éÊïîç ì∑
							nKe(i, p) = 16
							gKe(i, p) = 13
							pKe(i, p) = j
							p = p + 1
					End Select
				End If
			Next
			nKe(i, 10) = p
			gKe(i, 10) = p
			pKe(i, 10) = p
		Next
		'  â°ï˚å¸â∫âõÉfÅ[É^Ç†ÇËó†ï˚å¸åÎ±èÊïîç ï»ñ⁄ÉeÅ[ÉuÉãìoò^
		For i = 0 To 3
			p = 0
			For j = 0 To 17
				If KMWS.Kss(i, j) <> 0 Then
					Select Case j
						Case 0  '  Å¶Ç†Ç±ÇÍ
							nKs(i, p) = 0
							gKs(i, p) = 0
							pKs(i, p) = j
							p = p + 1
						Case 1  '  ècÉìÉWÇÃèêìàñ ÇÃè„â∫
							nKs(i, p) = 1
							gKs(i, p) = 0
							pKs(i, p) = j
							p = p + 1
						Case 2  '  ècÉìÉWÇÃèêìàñ Ç…ÇífíuÇ´
							nKs(i, 8) = 1
							nKs(i, p) = 3
							gKs(i, p) = 0
							pKs(i, p) = j
							p = p + 1
						Case 3  '  ècÉìÉWÇÃèêìàñ í†è¨â°ï˚å¸
							nKs(i, p) = 4
							gKs(i, p) = 3
							pKs(i, p) = j
							p = p + 1
						Case 4  '  ècåÎâ°å¸ÉìÉWÇÃè¸â°
							nKs(i, p) = 5
							gKs(i, p) = 1
							pKs(i, p) = j
							p = p + 1
						Case 5  '  ècåÎâ°å¸ÉìÉWóaêÿÇËÇΩÇãHê˘ìﬁñÕ
							nKs(i, 8) = 1
							nKs(i, p) = 6
							gKs(i, p) = 2
							pKs(i, p) = j
							p = p + 1
						Case 6  '  Å∏ì˜
							nKs(i, p) = 7
							gKs(i, p) = 4
							pKs(i, p) = j
							p = p + 1
						Case 7  '  ècåÎâ°å¸ÉìÉW
							nKs(i, 8) = 1
							nKs(i, p) = 8
							gKs(i, p) = 5
							pKs(i, p) = j
							p = p + 1
						Case 8  '  êÓópÉZÉNÉVÉáÉìÇÃèIí[
							nKs(i, p) = 9
							gKs(i, p) = 6
							pKs(i, p) = j
							p = p + 1
						Case 9  '  É~ÉãÉVÅ[ÉgÇÃîíÇ∞äO
							nKs(i, p) = 10
							gKs(i, p) = 7
							pKs(i, p) = j
							p = p + 1
						Case 10  '  É`ÇÌÇª  ÉLÉIÉèÉìÇ±Ç≥ÇøÇÃê}ñ 
							nKs(i, p) = 11
							gKs(i, p) = 8
							pKs(i, p) = j
							p = p + 1
						Case 11  '  É`ÇÌÇª  ÉLÉIÉèÉìÇ±Ç≥Çø(ìåíÜâõå“âºê}ñ )
							nKs(i, p) = 12
							gKs(i, p) = 9
							pKs(i, p) = j
							p = p + 1
						Case 12  '  è¨ÉEÉCÉìÉhÉEÉåÉâ
							nKs(i, p) = 13
							gKs(i, p) = 10
							pKs(i, p) = j
							p = p + 1
						Case 13  '  è¨ÉEÉCÉìÉhÉEÉåÉâ(ìåíÜâõå“âºê}ñ )
							nKs(i, p) = 14
							gKs(i, p) = 11
							pKs(i, p) = j
							p = p + 1
						Case 14  '  è¨ÉEÉCÉìÉhÉEÉåÉâ(ìåíÜâõå“èDåÎíQÇ›çá)
							nKs(i, p) = 15
							gKs(i, p) = 12
							pKs(i, p) = j
							p = p + 1
						Case 15  '  êÿâ∫Ç∞éÊïîç ì∑
							nKs(i, p) = 16
							gKs(i, p) = 13
							pKs(i, p) = j
							p = p + 1
					End Select
				End If
			Next
			nKs(i, 10) = p
			gKs(i, 10) = p
			pKs(i, 10) = p
		Next
	End Sub
	''' <summary>
	''' Any sw outside 0 to 3 matches no case and computes nothing.
	''' </summary>
	Public Sub Cal_PlanValue(ByVal sw As Integer, ByVal fp As Integer, ByVal sww As Integer, Gnk As Include.GenkaiJT_Data, ByVal Clj As Include.CalJokenData)
		Select Case sw
			Case 0  '  ê}ñ ïîéÂﬁ
				'-----ëÂì˙ï™
				Cal_PlanValue_H(jbp_HT_h, sw, fp, sww, Gnk, Clj)
			Case 1
				Cal_PlanValue_V(jbp_HT_v, sw, fp, sww, Gnk, Clj)
			Case 2
				Cal_PlanValue_H(jbp_HH_h, sw, fp, sww, Gnk, Clj)
			Case 3
				Cal_PlanValue_V(jbp_HH_v, sw, fp, sww, Gnk, Clj)
		End Select
	End Sub
	Private Sub Cal_PlanValue_H(ByVal jbp() As JBP_Data, ByVal sw As Integer, ByVal fp As Integer, ByVal sww As Integer, Gnk As Include.GenkaiJT_Data, ByVal Clj As Include.CalJokenData)
		'-----ëÂì˙ï™
		Dim i As Integer
		Dim j As Integer
		' Set_PlanValue receives 0 here and 1 in the _V routine; that and Set_GenkKju_H versus _V
		' are the only differences between the two.
		j = 0
		For i = 0 To jbp.Length - 1
			' For each element the calls run in a fixed order (GenkKju setup, plan value, eg, sg),
			' and the element is printed to fp before the next one starts, so output follows array
			' order.
			jbp(i).Set_GenkKju_H()
			'-----è¨ì˙ï™
			jbp(i).Set_PlanValue(j, Gnk)
			jbp(i).Set_PlanValue_eg(Gnk, Clj.Sw_Cal_Sval, Clj.sw_Ky_Sdn)
			jbp(i).Set_PlanValue_sg(Clj.Sw_Cal_Sval)
			jbp(i).Print_PlanValue(fp, sw, sww)
		Next i
	End Sub
	Private Sub Cal_PlanValue_V(ByVal jbp() As JBP_Data, ByVal sw As Integer, ByVal fp As Integer, ByVal sww As Integer, Gnk As Include.GenkaiJT_Data, ByVal Clj As Include.CalJokenData)
		'-----èodÇËêﬂìˇï™
		Dim i As Integer
		Dim j As Integer
		j = 1
		For i = 0 To jbp.Length - 1
			jbp(i).Set_GenkKju_V()
			'-----è¨ì˙ï™
			jbp(i).Set_PlanValue(j, Gnk)
			jbp(i).Set_PlanValue_eg(Gnk, Clj.Sw_Cal_Sval, Clj.sw_Ky_Sdn)
			jbp(i).Set_PlanValue_sg(Clj.Sw_Cal_Sval)
			jbp(i).Print_PlanValue(fp, sw, sww)
		Next i
	End Sub
	''' <summary>
	''' Writes one line to fp with 0 or 1 per column, 1 when that column is nonzero in any Kke row,
	''' or, when Sw_Sekkei is not 0, in any Kss row too. Kn is 17 for sw 0 or 2 and 15 for 1 or 3,
	''' giving 18 or 16 fields; for any other sw Kn stays 0 and only column 0 is written. Read_KMWS
	''' reads this line back with the same sw.
	''' </summary>
	Public Sub Print_KMWS(ByVal KMWS As Include.KMAWS_Data, ByVal sw As Integer, ByVal Sw_Sekkei As Integer, ByVal fp As Integer)
		Dim tKt(17), Kt, Ks, Kn As Integer
		For Kt = 0 To 17
			tKt(Kt) = 0
		Next Kt
		Select Case sw
			Case 0, 2
				Kn = 17
			Case 1, 3
				Kn = 15
		End Select
		For Kt = 0 To 6
			For Ks = 0 To Kn
				If KMWS.Kke(Kt, Ks) <> 0 Then
					tKt(Ks) = 1
				End If
			Next Ks
		Next Kt
		If Sw_Sekkei <> 0 Then
			For Kt = 0 To 3
				For Ks = 0 To Kn
					If KMWS.Kss(Kt, Ks) <> 0 Then
						tKt(Ks) = 1
					End If
				Next Ks
			Next Kt
		End If
		Dim PrintM As String
		PrintM = ""
		' The last field is appended after the loop so the line has no trailing comma: 16 fields
		' give 15 commas.
		For Kt = 0 To Kn - 1
			PrintM = PrintM & StrTool.ValToStr(tKt(Kt), "0", 5) & ","
		Next Kt
		PrintM = PrintM & StrTool.ValToStr(tKt(Kn), "0", 5)
		PrintLine(fp, PrintM)
	End Sub
	''' <summary>
	''' Reads one comma-separated line from fp into Knt, which is reallocated to ifMax+1 elements
	''' (18 for sw 0 or 2, 16 for 1 or 3, 1 otherwise). Val turns a non-numeric field into 0, extra
	''' fields are ignored, and a line with too few fields throws IndexOutOfRangeException.
	''' </summary>
	Public Sub Read_KMWS(ByVal fp As Integer, ByVal sw As Integer, ByRef Knt() As Integer)
		Dim Kt, Ks As Integer
		Dim ifMax As Integer
		Dim Reader As String()
		Select Case sw
			Case 0, 2
				ifMax = 17
			Case 1, 3
				ifMax = 15
		End Select
		ReDim Knt(ifMax)
		For Kt = 0 To Knt.Length - 1
			Knt(Kt) = 0
		Next Kt
		Reader = LineInput(fp).Split(","c)
		For Ks = 0 To ifMax
			Knt(Ks) = CInt(Val(Reader(Ks)))
		Next Ks
	End Sub
	''' <summary>
	''' Sw_Sekkei 0 sends the same arguments to Cal_Kyok; any other value sends them to Cal_Genk.
	''' </summary>
	Public Sub Cal_Examine(ByVal sw As Integer, ByVal GALDEREN As Include.GALDEREN_data, ByVal fp As Integer)
		If GALDEREN.khn.Sw_Sekkei = 0 Then
			Call Cal_Kyok(sw, GALDEREN, fp)
		Else
			Call Cal_Genk(sw, GALDEREN, fp)
		End If
	End Sub
	Public Sub Cal_Genk(ByVal sw As Integer, ByVal GALDEREN As Include.GALDEREN_data, ByVal fp As Integer)
		' The same sw-to-array choice as Cal_PlanValue; an sw outside 0 to 3 does nothing.
		Select Case sw
			Case 0 '  ê}ñ ïîéÂﬁ
				Call Cal_Genk_Jbp(jbp_HT_h, GALDEREN, sw, fp)
			Case 1
				Call Cal_Genk_Jbp(jbp_HT_v, GALDEREN, sw, fp)
			Case 2
				Call Cal_Genk_Jbp(jbp_HH_h, GALDEREN, sw, fp)
			Case 3
				Call Cal_Genk_Jbp(jbp_HH_v, GALDEREN, sw, fp)
		End Select
	End Sub
	''' <summary>
	''' jbp must have at least one element, because the candidate count is read from jbp(0). Returns
	''' 0 on every path.
	''' </summary>
	Public Function Cal_Genk_Jbp(ByRef jbp() As JBP_Data, ByVal GALDEREN As Include.GALDEREN_data, ByVal sw As Integer, ByVal fp As Integer) As Integer
		Dim ki, Sw_Sn, ti, i, tr, ii As Integer
		Dim dTKmx(1) As Integer
		' Both Sw_Sn passes take their candidate count from the m_dtkA length of dTK(0) of the
		' first element.
		dTKmx(0) = jbp(0).dTK(0).m_dtkA.Length
		dTKmx(1) = jbp(0).dTK(0).m_dtkA.Length
		' Mode 0 loads candidate ti into every element, sums their eg and sg results, and stops at
		' the first ti whose sum is 0; all elements keep that candidate. If no ti gives 0, each
		' element keeps the last candidate. A Sw_BZ_Cal outside 0 to 2 performs no search.
		Select Case GALDEREN.Clj.Sw_BZ_Cal
			Case 0
				For Sw_Sn = 0 To 1
					For ti = 0 To dTKmx(Sw_Sn) - 1
						tr = 0
						For i = 0 To jbp.Length - 1
							Call Set_Jbp_TKK(jbp(i), Sw_Sn, ti)
							tr = tr + Cal_Genk_Jbp_eg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(0), GALDEREN.Clj.sw_Genk(1), GALDEREN.Clj.sw_Asn_kt)
							tr = tr + Cal_Genk_Jbp_sg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(2), GALDEREN.Clj.sw_Genk(3), GALDEREN.Clj.sw_Genk(4), GALDEREN.Gnk.sw_KBR_mx, sw)
						Next i
						If tr = 0 Then Exit For
					Next ti
				Next Sw_Sn
			Case 1
				For Sw_Sn = 0 To 1
					For ti = 0 To dTKmx(Sw_Sn) - 1
						tr = 0
						For i = 0 To jbp.Length - 1
							' Mode 1 searches twice per Sw_Sn, first over elements with m_ip = 0
							' and then over those with m_ip = 1, so each group can settle on a
							' different candidate; elements with any other m_ip are never loaded.
							If jbp(i).m_ip = 0 Then
								Call Set_Jbp_TKK(jbp(i), Sw_Sn, ti)
								tr = tr + Cal_Genk_Jbp_eg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(0), GALDEREN.Clj.sw_Genk(1), GALDEREN.Clj.sw_Asn_kt)
								tr = tr + Cal_Genk_Jbp_sg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(2), GALDEREN.Clj.sw_Genk(3), GALDEREN.Clj.sw_Genk(4), GALDEREN.Gnk.sw_KBR_mx, sw)
							End If
						Next i
						If tr = 0 Then Exit For
					Next ti
					For ti = 0 To dTKmx(Sw_Sn) - 1
						tr = 0
						For i = 0 To jbp.Length - 1
							If jbp(i).m_ip = 1 Then
								Call Set_Jbp_TKK(jbp(i), Sw_Sn, ti)
								tr = tr + Cal_Genk_Jbp_eg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(0), GALDEREN.Clj.sw_Genk(1), GALDEREN.Clj.sw_Asn_kt)
								tr = tr + Cal_Genk_Jbp_sg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(2), GALDEREN.Clj.sw_Genk(3), GALDEREN.Clj.sw_Genk(4), GALDEREN.Gnk.sw_KBR_mx, sw)
							End If
						Next i
						If tr = 0 Then Exit For
					Next ti
				Next Sw_Sn
			Case 2
				' Mode 2 searches each element separately. Example: if element 0 sums 2 at ti = 0
				' and 0 at ti = 1, it keeps candidate 1, and element 1 starts again at ti = 0.
				For Sw_Sn = 0 To 1
					For i = 0 To jbp.Length - 1
						For ti = 0 To dTKmx(Sw_Sn) - 1
							tr = 0
							Call Set_Jbp_TKK(jbp(i), Sw_Sn, ti)
							tr = tr + Cal_Genk_Jbp_eg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(0), GALDEREN.Clj.sw_Genk(1), GALDEREN.Clj.sw_Asn_kt)
							tr = tr + Cal_Genk_Jbp_sg(jbp(i), GALDEREN, Sw_Sn, GALDEREN.Clj.sw_Genk(2), GALDEREN.Clj.sw_Genk(3), GALDEREN.Clj.sw_Genk(4), GALDEREN.Gnk.sw_KBR_mx, sw)
							If tr = 0 Then Exit For
						Next ti
					Next i
				Next Sw_Sn
		End Select
		' The hg check runs after the search only for sw 0, 1 and 2; sw 3 goes straight to
		' printing.
		If sw = 0 Or sw = 1 Or sw = 2 Then
			For ti = 0 To jbp.Length - 1
				Call Cal_Genk_Jbp_hg(jbp(ti), GALDEREN, GALDEREN.Clj.sw_Genk(5), GALDEREN.Clj.sw_Genk(6), sw)
			Next ti
		End If
		ki = 0
		Call Print_Genk_Jbp(jbp, GALDEREN, sw, fp)
		'  Å¶Ç±Ç±ÇókÆÇƒÇƒÇ›ÇÈ
		Return ki
	End Function
	''' <summary>
	''' Loads candidate q of table p into the element, swapping the two values so the larger is
	''' first when the second is nonzero. Example: m_dtkK = 13 and m_dtk2 = 16 give m_dke = (16,
	''' 13), m_dkmx = 16 and m_dkmn = 13. If the second value is 0, no swap happens and m_dkmn
	''' equals the first value.
	''' </summary>
	Public Sub Set_Jbp_TKK(ByRef jbp As JBP_Data, ByVal p As Integer, ByVal q As Integer)
		jbp.m_dke(p, 0) = jbp.dTK(p).m_dtkK(q)
		jbp.m_dke(p, 1) = jbp.dTK(p).m_dtk2(q)
		If (jbp.m_dke(p, 1) <> 0) And (jbp.m_dke(p, 0) < jbp.m_dke(p, 1)) Then
			Dim dust As Double
			dust = jbp.m_dke(p, 0)
			jbp.m_dke(p, 0) = jbp.m_dke(p, 1)
			jbp.m_dke(p, 1) = dust
		End If
		If jbp.m_dke(p, 0) > jbp.m_dke(p, 1) Then
			jbp.m_dkmx(p) = jbp.m_dke(p, 0)
		Else
			jbp.m_dkmx(p) = jbp.m_dke(p, 1)
		End If
		' When both values are equal and nonzero, no branch matches and m_dkmn keeps its previous
		' value.
		If jbp.m_dke(p, 1) = 0 Then
			jbp.m_dkmn(p) = jbp.m_dke(p, 0)
		ElseIf jbp.m_dke(p, 0) < jbp.m_dke(p, 1) Then
			jbp.m_dkmn(p) = jbp.m_dke(p, 0)
		ElseIf jbp.m_dke(p, 0) > jbp.m_dke(p, 1) Then
			jbp.m_dkmn(p) = jbp.m_dke(p, 1)
		End If
		' m_dAs takes candidate q's m_dtkA value through Marume.funMarume with 1 and
		' Include.MRE_SW.
		jbp.m_dAs(p) = Marume.funMarume(jbp.dTK(p).m_dtkA(q), 1, Include.MRE_SW)
	End Sub
	''' <summary>
	''' Recomputes max and min from m_dke as already stored, without the swap Set_Jbp_TKK does, so
	''' with both nonzero and the first smaller, m_dkmn is the first value.
	''' </summary>
	Public Sub SetCal_Jbp_TKK(ByRef jbp As JBP_Data, ByVal p As Integer, ByVal tsw As Integer, ByVal Ssw As Integer, ByVal Hksw As Integer)
		If jbp.m_dke(p, 0) > jbp.m_dke(p, 1) Then
			jbp.m_dkmx(p) = jbp.m_dke(p, 0)
		Else
			jbp.m_dkmx(p) = jbp.m_dke(p, 1)
		End If
		If jbp.m_dke(p, 1) = 0 Then
			jbp.m_dkmn(p) = jbp.m_dke(p, 0)
		ElseIf jbp.m_dke(p, 0) < jbp.m_dke(p, 1) Then
			jbp.m_dkmn(p) = jbp.m_dke(p, 0)
		ElseIf jbp.m_dke(p, 0) > jbp.m_dke(p, 1) Then
			jbp.m_dkmn(p) = jbp.m_dke(p, 1)
		End If
		' The size passed to Cal_As is Pich(p) for tsw 0 and TKHn(p) for any other tsw.
		Dim dSZ As Double
		Select Case tsw
			Case 0
				dSZ = jbp.Pich(p)
			Case Else
				dSZ = jbp.TKHn(p)
		End Select
		jbp.m_dAs(p) = Marume.funMarume(Cal_As(tsw, jbp.m_dke(p, 0), jbp.m_dke(p, 1), dSZ, jbp.m_db), 1, Include.MRE_SW)
		' HTK.Ashk is 0 when HTK.Kei is 0; otherwise Kei is converted with CInt and the result
		' goes through the same Marume.funMarume call as m_dAs.
		If (jbp.HTK.Kei = 0) Then
			jbp.HTK.Ashk = 0
		Else
			jbp.HTK.Ashk = Marume.funMarume(Cal_HTK_As(CInt(jbp.HTK.Kei), jbp.HTK.Cple, jbp.HTK.Pich, Ssw, Hksw), 1, Include.MRE_SW)
		End If
	End Sub
	''' <summary>
	''' tsw 0 passes dX and Haba to Cal_As_Pich; any other tsw calls Cal_As_TKHn, which is not given
	''' Haba.
	''' </summary>
	Public Function Cal_As(ByVal tsw As Integer, ByVal Kei1 As Double, ByVal Kei2 As Double, ByVal dX As Double, ByVal Haba As Double) As Double
		Select Case tsw
			Case 0
				Cal_As = Cal_As_Pich(Kei1, Kei2, dX, Haba)
			Case Else
				Cal_As = Cal_As_TKHn(Kei1, Kei2, dX)
		End Select
	End Function
End Module
End Namespace
