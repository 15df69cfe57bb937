' Turns an integer into one of 1500 fixed strings held as literals in a single Select Case, and
' gives Nothing when the number has no entry. The member a0574 is the only outside state the code
' reads. When it equals 8, the number is first shifted onto a cycle of 1499 entries; for any other
' value the number picks an entry directly. The function writes nothing, so calls can repeat in
' any order, and the result depends only on the argument and on a0574 at the moment of the call.
' Option Strict Off lets callers pass other numeric or string types for the Integer parameter and
' use the Object result as a String without explicit conversions.
Option Strict Off
Option Explicit On
Namespace Kakuro
Partial Public Class frmKakuro
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns the encoded layout string for puzzle number i, typed as Object. It only looks the
	''' number up: it reads a0574 but changes no state, so the same i and the same a0574 always give
	''' the same string.
	''' </summary>
	Private Function a0222(ByVal i As Integer) As Object
		' This has no initial value. When no Case matches, it stays Nothing, and Nothing is what
		' the function returns; no exception is raised.
		Dim puzzleCode As String
		' When a0574 is 8, i is remapped before the lookup. For i of zero or more the result lies
		' from 1 to 1499, and every number moves up by one: 0 gives 1, 5 gives 6, 1498 gives 1499,
		' 1499 gives 1, and 3000 gives 3 (3000 Mod 1499 = 2). VB Mod keeps the sign of the
		' dividend, so a negative i gives zero or less and matches no Case, unless i is a multiple
		' of 1499, which gives 1. The Mod result is at most 1498 in size, so adding 1 cannot
		' overflow. i is passed ByVal, so the caller's variable is left unchanged. For any other
		' value of a0574, i is used as given.
		If a0574 = 8 Then i = (i Mod 1499) + 1
		' Each number from 1 to 1500 has exactly one Case, and there is no Case Else. Any other
		' value, including 0 and negatives, falls through and leaves puzzleCode as Nothing. The
		' Case numbers must stay unique and run without gaps, or some remapped numbers would find
		' no string.
		Select Case i
			' With a0574 = 8 this entry answers i = 0, 1499, 2998 and -1499, because exact
			' multiples of 1499 leave a remainder of 0 whatever their sign. With any other a0574,
			' only i = 1 reaches it. Under Option Strict Off a Boolean argument is accepted too.
			' False becomes 0, which lands here in mode 8 and returns Nothing in any other mode.
			' True becomes -1 and matches no Case in either mode.
			Case 1
				' The strings are returned exactly as written. Nothing here checks or parses them,
				' so editing any literal changes the layout handed to the caller for that number.
				puzzleCode = "I8!96A71#o1%8g3f98@795vC786q@6#1*7g1r#,1A8&1&"
			' With a0574 = 8, the inputs i = 1, 1500 and 2999 all leave a remainder of 1 and
			' return this string; with any other a0574, only i = 2 does. So one argument gives
			' neighbouring entries in the two modes. For example, i = 1 returns Case 2 in mode 8
			' and Case 1 otherwise.
			Case 2
				puzzleCode = "H1%2!4f5,8#87A1&51@4!yif?79!79@6gvA1#9321%2g1&89"
			' A Double argument is narrowed to Integer before the body runs, and halves round to
			' the nearest even value. So 2.5 becomes 2, which reaches this entry when a0574 is 8
			' and Case 2 otherwise, while 3.5 becomes 4. A Double outside the Integer range raises
			' an OverflowException during that conversion, so the remap never runs.
			Case 3
				puzzleCode = "H649A4#8j1@81A7f87@4e,15*u<f98@6#32A17@9h*32Ay9"
			' This entry shows the wrap at work. 1502 Mod 1499 = 3, so in mode 8, i = 1502 returns
			' this string, exactly as i = 3 does. With any other a0574 there is no Case above
			' 1500, so i = 1502 returns Nothing and only i = 4 reaches this entry.
			Case 4
				puzzleCode = "H9e4#9e5!76j1@3#14Ashg3#1&jp6A9*15@4975&4g1*9f68"
			' A Byte or Short argument widens to Integer without loss. A Byte of 4 returns this
			' entry in mode 8 and Case 4 otherwise. A Byte holds at most 255, so a Byte argument
			' reaches at most Case 256 in mode 8 and Case 255 otherwise.
			Case 5
				puzzleCode = "H9$6f8g5<4gvA1#85@8&9153#17n$98@1$98A8g7493f4e9#j"
			Case 6
				puzzleCode = "H8$5f5f71wg79A8*69@3%81,e<73&p@9&uA5&6z9#2!1*21"
			Case 7
				puzzleCode = "H9f9*8&7h4g<@5g3<A9%62C3!87A85&68@8gpwf7%5g67"
			Case 8
				puzzleCode = "H9*9f7&8975#tA2!21@1#81we87l$y@1%67A3g<83*1$5g<"
			Case 9
				puzzleCode = "H6#3g5!9t4e13A9e87@5#7,2e93<%49@8e14A9%6871g8&7#?"
			Case 10
				puzzleCode = "H6f4!7g5!56813@4guA1s4f9&3#62143A9#k@3n1%1e1e9$?"
			' a0574 is read once per call, before the Select, and no Case reads it again. If it
			' changes between two calls with i = 10, the call made while it is 8 returns this
			' string, and a call made while it is, say, 0 returns Case 10's string. Nothing here
			' remembers an earlier call.
			Case 11
				puzzleCode = "H1e5!1%6*16572@3gvAt56g8*9&58i6A2!k@9h7%3!6#3#64"
			Case 12
				puzzleCode = "H9*6$7&l98!21A6!96@8g4m3&94?!<@5!wA1#86ie2$9f79"
			Case 13
				puzzleCode = "H4g2e2%m16$13@8*769A1#69C5#59A78%87@4gu14e1#5*p"
			Case 14
				puzzleCode = "Ij@98@u8%71@9f1$61A78159$2i786A4$9e<@7!z79@52@6g"
			' Select Case tests the clauses from the top and runs the first one that matches.
			' Because every Case value here is distinct, moving a block such as this one to
			' another place in the list leaves every result unchanged. Only the number on the Case
			' line ties a string to its input.
			Case 15
				puzzleCode = "H5!4$2*8gh9q@6!13A57p%7f4f85493A2e13@5917f2%9*3g89"
			Case 16
				puzzleCode = "J7g153@95yn&9f784A571#94A1#h97A72$8g6j1573@94&69@"
			Case 17
				puzzleCode = "H8e9e1#9#<t6@49#59B1$17A8&wB1#563@1,2g6e9#3*?"
			Case 18
				puzzleCode = "Iv@78@495&q#1$74963@1e86C7!z@2i3&1$45#r52@x@8g"
			Case 19
				puzzleCode = "H4f6g1%m93f69A7e58@7&o14e9564*p@9f59A6f21x*7!9&89"
			' Any a0574 other than 8, such as 0, 7 or 9, skips the remap, so i = 20 lands here.
			' With a0574 = 8 the same call returns Case 21's string, and this entry needs i = 19
			' or 1518 (1518 Mod 1499 = 19, plus 1).
			Case 20
				puzzleCode = "H79Aw@168g164A<f98@3g765g517#z@9%s9A72!6792@94A,"
			Case 21
				puzzleCode = "H9&3%9$4!9j61@2!65An71$2!4$k867A7e67@1689e1e6f3!58"
			Case 22
				puzzleCode = "H9%6!7&6u8#vA7e98@1e16q#4r7!?@2$93A8*9851&9%4e79"
			Case 23
				puzzleCode = "H5g4#5#2%8yi@8*pA86i*2&6#56791A1%13@15t%8&4!3!72"
			Case 24
				puzzleCode = "I79A76@174rnA8m95@1763@3f86@<67@49n7A7n1543@81A1e"
			' A loop over i from 1 to 1500 with a0574 other than 8 returns each entry once, with
			' this one on the 25th pass. The same loop in mode 8 starts at Case 2, returns Case 1
			' at i = 1499, and returns Case 2 again at i = 1500. It never returns Case 1500.
			Case 25
				puzzleCode = "I89@51@5,&43!9%?954@1#13C6g78@58v$5g96e4596@51@2!"
			Case 26
				puzzleCode = "H9%1e5g4!6t75@6g96At79#4f1#17z9A1&?@13n&6g6g7f15"
			Case 27
				puzzleCode = "H4#9%9%9$5m61@8g78Am,e8&4!63o1A2*16@7j5$7g1e8e17"
			Case 28
				puzzleCode = "H1e9*9*3f562h@1#53A4965!1#1&4lqA9$17@8762e9f9&9*?"
			Case 29
				puzzleCode = "H8*7!1$6h3#65A6#,@7&96h*k14g21@2$13A2!hm$4$3e94"
			Case 30
				puzzleCode = "H8g9#4!1%61795@8g59A7k4$2$8&o845A4*67@h93*5!5g5g,"
			Case 31
				puzzleCode = "H79A68*14@,71@5#98A9h6e9f7#np7A9*<@u68@6fm8A49"
			Case 32
				puzzleCode = "H21Ah@r4#o8A71#15@4!r5*<3*y@8g967Ang8953@76A91"
			Case 33
				puzzleCode = "H8*3e1&7!o1s@6f?A7o8%2%9$r8vA9*51@6n5*3!8!6g52"
			Case 34
				puzzleCode = "H9&6$1$78i#79A3#15@5!7r4gjhgj@5#21A1$5694*7g8!98"
			' If a second Case 35 were added further down, Select Case would run only this first
			' one for i = 35, and the later block could never execute. The later string would then
			' be unreachable, and nothing reports the clash when the program runs.
			Case 35
				puzzleCode = "K8&6!6f7q9&2%5jB72&68A6$p5B73!7f58wg9%9*17A"
			Case 36
				puzzleCode = "H7e6g7#8971e61A8ev@9ej95!51,f?@3gmA1&4t6g2%5g17"
			Case 37
				puzzleCode = "H7f1#8&1%96m5@9fvA95r*6f8$4<uA2f51@45uf9f3!3*o"
			Case 38
				puzzleCode = "I59@32@?4f89$4#71562@1#21C4!l@6s2!3!92$?h@15@1e"
			Case 39
				puzzleCode = "H61@8u@93@6217@n1etA3#94A9*mA5!8x5@?45@74@?7@95"
			Case 40
				puzzleCode = "H2&8&8e3<7f21A1g13@1*1649fx13e75@2eyA2e5i2*4!9$p"
			' The value tested here is the remapped i, not the caller's argument. In mode 8, a
			' caller asking for 40 receives this entry's string. Any log or message that shows the
			' caller's number will therefore differ by one from the Case label that produced the
			' result.
			Case 41
				puzzleCode = "H8%7e8&7f3n97@94fr@57rg1*3!<549@6g3<@4?5f3%2$9&71"
			Case 42
				puzzleCode = "H1&9&9%2*59681@2!51Ai32*9f2e4t79A5!71@7543g8%6!9&32"
			Case 43
				puzzleCode = "H3!8&5!6#7x93@5!89A4962e6f2$yn9A1$43@9x8*7g8g9&51"
			Case 44
				puzzleCode = "I14@59@15f4h#4?9!qA5f84A8g89A7g7958!6q!693@v@2%"
			Case 45
				puzzleCode = "H6$8&4!9%9xn@5!89Alpg6g3#857lA1e97@8132&1f1#3fu"
			Case 46
				puzzleCode = "H8*7f9f3h2&15A7!m@1e69h*6y5f52@8&59A2$2164*4#5&98"
			Case 47
				puzzleCode = "H821A8g9678@?A2$95@6fzpe9685#32@5*<A<@3<g87Ay8"
			Case 48
				puzzleCode = "H79B6g85@8593@49862Bq!97A8*132B89574@n14@6f96B15"
			Case 49
				puzzleCode = "H1&5g7&49s&21A9&89@3g4968#1798#63@1$32A5#xq#1$2!97"
			' Every hit assigns a non-Nothing literal, and every miss leaves puzzleCode
			' unassigned. A caller can therefore tell a miss from a hit by testing the Object
			' result with Is Nothing, without inspecting the string.
			Case 50
				puzzleCode = "H5g8*9#6!4k81@6e16A78xe7g9eh6kA5gk@8917&6!4*5f98"
			Case 51
				puzzleCode = "H13*pAofk93A?&62@k!jA3gi8@9!9nA596%<8A8*7u"
			Case 52
				puzzleCode = "H4!3%3%9e156m@3!pA9658!1e8%or8A1*i@1453*2$4g1&u"
			Case 53
				puzzleCode = "H7f4#7#1*5u84@9#94A8,2e2!6#81753A1&84@5673f3#1*9*81"
			Case 54
				puzzleCode = "H8*4$1e6#17932@6!lA7<3f1#9$917tA9!98@6m8e2*1$7f59"
			Case 55
				puzzleCode = "H2%6!2e3e,157@21e79B3%68A1#59B7gt6@<75&9*7e1#56"
			Case 56
				puzzleCode = "H2e9e1*9f615n@4g89A7h3#8g9$64p7A1%92@1672%3!7f5*93"
			Case 57
				puzzleCode = "H14B6g5983@rA9<sA3!<8A92f14A67958Aw@8yehB89"
			Case 58
				puzzleCode = "H6f8*6*7g43o1@7f14A3o5%8*9$16j3A9fi@yo$3g6f6#78"
			Case 59
				puzzleCode = "HhB3#79q@61A81y9A4!1tA59&14A97862A98@981e13B?"
			' Rounding happens before the Case test, so fractional inputs can share an entry. Both
			' 149.5 and 150.5 round to the even value 150. That value reaches this entry when
			' a0574 is not 8, and Case 151 when it is 8.
			Case 60
				puzzleCode = "H6g1*2%83je89A1#59@7g5681#6578%p@7g89A1fm56g5!1$87"
			Case 61
				puzzleCode = "H4g2$1f1%w159@3!52A7658%8*1f167wA2&32@3215g1#5!4ft"
			Case 62
				puzzleCode = "H8&8$5!5#68y3@1$?A6,5g6!8*ro8A8gh@7l4!5#8!7&13"
			Case 63
				puzzleCode = "H7&4!2&9f8yi@3!89A8163#2!6#96817A9#78@9r4f5g3#1gp"
			Case 64
				puzzleCode = "J7gv5@j7r5g6f<5A794&94A5gzrAt!7gu87215@15*96@"
			Case 65
				puzzleCode = "H7f9%3!1756f89@9f216A1g92C4#93A82!72@7!3h9*9#9*89"
			Case 66
				puzzleCode = "H9*1e8&54<g94A8$85@5g9753&17q&79@3#uA7f5y9&1#2!v"
			Case 67
				puzzleCode = "I2e14A158r9A3g<657@89@86g613@?@8s1#vA45u<A8g8g"
			Case 68
				puzzleCode = "H4!4#9!9f9z62@j!nB6#13A9e13B6g5w@8?7g1#6f9fv"
			Case 69
				puzzleCode = "I51@71@714$69f5gl1y@2%<C8gw@<97e9fp&3217@p@7$"
			Case 70
				puzzleCode = "HrA81#15@ov@3g32A6<8%3!2%69574A4#98@68i@9!793A?"
			Case 71
				puzzleCode = "H4$4#6!7g98<3@8g96A4576!2%1*75643A1#89@14q#8&3#1$62"
			Case 72
				puzzleCode = "I96@z@91$7o&8213&74A2e61A5g21A9$iz&896#791@v@3!"
			Case 73
				puzzleCode = "H3e3!7&9&856i@85*32B9&15A5%17B1#452@9n1$5!7$3&43"
			Case 74
				puzzleCode = "H8g4!4#6<7e71A9f98@9eu65%x15#97@9#15A2$1u5#9*4&91"
			Case 75
				puzzleCode = "H9!4#8g5g?816@7e52Axo*7f9f849rA4!32@6k7g8!9e3%95"
			Case 76
				puzzleCode = "H9e1e1*4i7f59A4fl@3&r49*i62$89@4gwA5!yq!6f2!?"
			Case 77
				puzzleCode = "H7&6f4#2!9q84@9fvA8576#1e9f9<78A1$13@7598#2*2!5$89"
			Case 78
				puzzleCode = "H6!1#4g7tkv6A7f95@956$tg72!6<3@6%72Asnx9e1g9f71"
			Case 79
				puzzleCode = "H9*1$8!7!5i?@2!67A58?%6*9$978jA6!98@q76g7#1g2f51"
			Case 80
				puzzleCode = "H8&4!6f1$mi3@4#95A95<$3!7!9x73A6f89@7i5f8g9%6g?"
			Case 81
				puzzleCode = "H6#8&1*9e6y58@7!96A7695#4!9!t<5A5!43@z97!7g1*4$51"
			Case 82
				puzzleCode = "H1#78B7914#vA79e97@1#621A95fw@1$497A3#mh3B1e51"
			Case 83
				puzzleCode = "H2$6!2$69he62A2$78@8&9861#9754!p@9f59A3!4l3!8$2$98"
			Case 84
				puzzleCode = "H8#3#5!9&97t2@1#15Anue1#1$4p68A9&59@5643!8g9*7g57"
			' puzzleCode is an ordinary local, not Static, so it starts as Nothing on every call.
			' A call that hits this entry cannot make a later call with an unmatched i return this
			' string; that later call still returns Nothing.
			Case 85
				puzzleCode = "H2g1&2&1*m1t@1#14Ah73e7g2&i8?A1#91@95,f9*5!6gt"
			Case 86
				puzzleCode = "H5#8*5f7h4g96A9*86@1$9543fs91#87@5%83A7gj61f5f1$96"
			Case 87
				puzzleCode = "H9f8g1*6k7f79A1$?@1$lze2169f98@8g21A1#21s%2*4$21"
			Case 88
				puzzleCode = "H7f1*5!6v5$94A9&,@8*4576#6493fp@2%98A2&6157#3!9$13"
			Case 89
				puzzleCode = "H8&9f8!7e21673@8&tA14n&2&4*52149A8&56@h97$1e4g2!78"
			Case 90
				puzzleCode = "H1$1$6!uj!83A1ei@1f9t7#5987#15@6*vA5*7921f1#2f49"
			Case 91
				puzzleCode = "H8g8*8&6*21574@,epB8g79A1$69B3&l4@8491*1%9&6g59"
			Case 92
				puzzleCode = "HhA68@593fs9A15%15@4fk3%4<g79@5g821A13&7t6@21A97"
			Case 93
				puzzleCode = "H3#2&2g4f4r15@9!17A7q9%2e9*57891A6!75@5u8%6g1#6g85"
			Case 94
				puzzleCode = "I7f214fz173le1e96tA6fiC4!62A952f8gn,671e179e1%"
			Case 95
				puzzleCode = "H5g1%2%?16g71A8*16@9e57t&8l3!59@4gpA7g,k*9f1e<"
			Case 96
				puzzleCode = "H8%1%3#7914f71A3&58@2%73l!5932%53@5!86A2*97?!4&1&<"
			Case 97
				puzzleCode = "H9#5$3e3i6#a0853gw@8&87o$9761e67@9f21A1%lpg5$5fl"
			Case 98
				puzzleCode = "H2*9&5#16q*14A4!93@1$8q4#21rf85@9!59A4&8769#3#9%45"
			Case 99
				puzzleCode = "H6*6g4*9562*59A2%t@8$5y6f78?g17@7!68A4g6892e1#9#<"
			' In mode 8 this entry serves i = 99, 1598 and 3097, each of which leaves a remainder
			' of 99. The argument 100 itself leaves 100 and goes to Case 101. With any other
			' a0574, i = 100 reaches this entry directly.
			Case 100
				puzzleCode = "H8g4$6g1698e14A1$78@4#1r5%9456#92@1$79A5g8457g9*5&68"
			Case 101
				puzzleCode = "H3%3%9#1*n7p@9*kA9h6*5!8&15l7A9#14@z53#9e2g5!72"
			Case 102
				puzzleCode = "H5!6f9%1792$vA8g97@4!5683*m98%61@6f97A3%?17g1#3f85"
			Case 103
				puzzleCode = "J8&17@896!?@7894!13@4!459#167#15@3!4?85@2&<64@3!79@"
			Case 104
				puzzleCode = "H9$1%2!3#491q@1e79Ah94$2!3%l789A9$93@p65*1&2e7f79"
			Case 105
				puzzleCode = "H9e3#3g6891e16A7&59@9%8714g7894e75@1&81A7giw&9&5!p"
			Case 106
				puzzleCode = "H9%3#1#6fk697@7g32A8572&1#6g5x81A9!79@p74&2!8g8g43"
			Case 107
				puzzleCode = "H7&8g1g9e2%58@s9<4A1e?C1&94A7?615@1f8$2*3e7gu"
			Case 108
				puzzleCode = "H9%8g1e8169%94A1$j@7&67qg9s1fn@8&13A9*4513&5%2g17"
			Case 109
				puzzleCode = "J5!k%681g89e2%n1B9&967Ap#wB53%5g59*m1&15#59@"
			Case 110
				puzzleCode = "H6g3%5!78o$32A4fj@1&79z!6872%k@9&21A8*58u&3!1$85"
			Case 111
				puzzleCode = "H1*5!1eu<*69A3!85@8&3o7f79z$21@7!51A1#57xg8e1%98"
			Case 112
				puzzleCode = "H7f1*8g1798&21A6%51@9%9843*k73!69@9fjA3!x15$8#2$91"
			Case 113
				puzzleCode = "H4g2%1$2euj5@1$14A6714#9*9fh976A7f86@8i5*1e9%3g59"
			Case 114
				puzzleCode = "H1e9!2g6g86915@1e87A6782e2$9fu514A1%13@7l9%5g9f1e87"
			Case 115
				puzzleCode = "I7f85A9l7pA6g89p7@13@83g832@j@9658%21A691453A1%1g"
			Case 116
				puzzleCode = "H3#7!1e9432e93A1$14@3!67ng8o4&72@7f13A9f?67!8$1g<"
			Case 117
				puzzleCode = "H4!4$6#sx!54A2!13@8$3i7%9z5$98@5g93A2!97vf1&7f79"
			Case 118
				puzzleCode = "H49*58A15%l15Ai$21@59f59A7f5,@7g896A982*451A1e893"
			Case 119
				puzzleCode = "H85Ay@914#13Bh#h@5$,2&j9f86@6f6vB9$8s5@pA96"
			Case 120
				puzzleCode = "I51@68A6$679$9!5g2%7u682C6<59$4!3%5!983%94A32@8*"
			Case 121
				puzzleCode = "H86A71#w@z?@9$15A64<*8g9f9kzA4!97@7986@2$179A92"
			Case 122
				puzzleCode = "H8g9f8$5,7gvA9&i@6$?67%96jf21@4$98A8*96w*3!1#69"
			Case 123
				puzzleCode = "H21g21A32%13kA<gw@87g13A1$821@6*u7A897#978A8%,6"
			Case 124
				puzzleCode = "J4#1x@<9s6e9&4<A721&97A3#9817A89e9f7x8152@91$89@"
			Case 125
				puzzleCode = "I15@81@43#i5#96wf61A1$uA2&78A5!6<3f987#154@61@7#"
			Case 126
				puzzleCode = "H6g2%8g7!py5@8*32A83<*9*9*8o51A6g86@9t6e7g8g3!v"
			Case 127
				puzzleCode = "H8#3#4f9x8!97A7gk@3!z13ey85&89@8&kA9%93h*6g8!95"
			Case 128
				puzzleCode = "H3g5g6g5896#zA8#v@1#98m%3<8*98@8g69A5$vu#1%2g61"
			Case 129
				puzzleCode = "H9$2f3g6k7g15A1$62@1$9t6%8175&98@2!21A7g2165$8e7g91"
			Case 130
				puzzleCode = "H1%wB6*13n7@9!5i8@1,&4g4#5432@782g13@96h*69B3!15"
			Case 131
				puzzleCode = "H6*2%3g8973!17@4#214A2$79C1e85A76$v@1f6579$2%1#71"
			Case 132
				puzzleCode = "H3#5$5!4g<594@1e96A87i&7!9$153nA1f15@98r#1$5*5$62"
			Case 133
				puzzleCode = "H8&7&1f5!517r@3fuA7591f7g5g5l43A2g89@7p6%6g1#8gt"
			Case 134
				puzzleCode = "H8g4!5!5t6*14A9!94@9fs89#71t#j@6f61A6gz52g8e1e15"
			Case 135
				puzzleCode = "H1$7!5g5498$14A6!94@8g4582!5x9*98@5g49A4#1s2f3!4#15"
			Case 136
				puzzleCode = "H4!3!1&9n4&49A6f69@4$68kg5j7$k@4f13A8eu21*9*6*21"
			Case 137
				puzzleCode = "H562!x@893%51A76AuA794qf97z62A59A13A1%9843@6g5721"
			Case 138
				puzzleCode = "J8&8y@l7153g7!869A,6#a0847fs69Ay!1%q98217@13#96@"
			Case 139
				puzzleCode = "I98@89@<$2h&s92!71A7&21A3!13A8&95<%957&4h@j@9f"
			Case 140
				puzzleCode = "H9$6g2g5#1t45@4!67Ah73#3!5g51672A1#89@q64#5!2!9$65"
			Case 141
				puzzleCode = "H96B5!p@9t4@98y1B52$98A8*6?B981y@i52@9fkBx"
			Case 142
				puzzleCode = "H1e1*8g3%6o57@2g14A2h4g4#5g7r94A2$21@74<&6*9f1#89"
			Case 143
				puzzleCode = "H6*1%9*nu!lA1#97@9f6785%4o7f82@6f69A8g5987!1$7%43"
			Case 144
				puzzleCode = "H2e9f3!3!697h@9&nA1682e9*5f7z56A7f97@5i4#1%9*9&89"
			Case 145
				puzzleCode = "H79A81#<@u78@3#wA3i2*4f2e8j96A9$82@8971@1%956A69"
			Case 146
				puzzleCode = "I58@15@j!o3!3k7%62A9f<A1*79A6fnv$796%698@v@8*"
			Case 147
				puzzleCode = "H7g5$7f8e<459@2!69A8x1e4!9f9v62A8*69@q<*8g1#3!t"
			Case 148
				puzzleCode = "H9%2!9*3j5&56A2$93@8*16z$64ufw@6g97A9f7584&1$9!21"
			Case 149
				puzzleCode = "H9$9#5!54s!93A9e87@3g8v3ej71&z@6$96A1$t54!2f4#17"
			' In mode 8, i = 149, 1648 and 3147 reach this entry (1648 - 1499 = 149, 3147 - 2998 =
			' 149). With any other a0574 only 150 does, and a Double such as 149.5 or 150.5 also
			' arrives as 150, as traced at Case 60.
			Case 150
				puzzleCode = "H8g2g9%lv*21A7gv@3%q86g8k7&s@7&14A9&y21f7!1#69"
			Case 151
				puzzleCode = "H5g3%7g8*983<@yf89B5%58A5!97B8g649@9t7#8&7g9fw"
			Case 152
				puzzleCode = "I98A8g56%z7e1%3lA?1g32A7empA61%9f759&64#91A9&"
			Case 153
				puzzleCode = "I,@91@v&752!l75f97A3!43A8gpA5!89?*?8!p4@49@9f"
			Case 154
				puzzleCode = "J1%8<@5ox3!9*589A7t&<A9*,98A59f7g7<5968@k!79@"
			Case 155
				puzzleCode = "H6g6#8*1e74u6@3#79A9816e7!8%?854A4!79@z93!8e1#8e21"
			Case 156
				puzzleCode = "H9f7f4!6h9e94A9$n@5!8713#9854#79@9*96A9e1z5#7&3f89"
			Case 157
				puzzleCode = "H9*2g6*u45f89A2&32@2$7k1%7921$p@8*98A1%54o!9*3!62"
			Case 158
				puzzleCode = "HiB5!m1@713@k716A3f3f8#1&6g15Az7u@h2@k&lB79"
			Case 159
				puzzleCode = "H5!15B9&7qw@3#8963@8v#8e9#7i2@591#51@87u%51B3!q"
			Case 160
				puzzleCode = "H8uA7%5l4@21A21s8@97e<5&v3fr9@v6oA79@169f98A874"
			Case 161
				puzzleCode = "H2%4$2!6fo784@7#14Aqw*4!9&92163A9*21@8753&7g6f8g21"
			Case 162
				puzzleCode = "H7f5#3#i87$51@2!<4A5*89C3!43A79$51@6#59<%8!7f89"
			Case 163
				puzzleCode = "H7#5!2$8&?645@8*78A6514#8$4g169wA6f51@n97$2$1g6!51"
			Case 164
				puzzleCode = "H4g1e5g2$496h@4!<At79#3!1*,5mA8e79@5972f4!1$1#17"
			Case 165
				puzzleCode = "H6%7f9f1e678q@7guA9r7%1*7!96745A1$15@7956#7g8e5!32"
			Case 166
				puzzleCode = "H1*9%9*5g5rw@1&78A6874e1&1e61732A1$89@15wg8g2!5fn"
			Case 167
				puzzleCode = "H7f2%1e6y3!69A9&92@1#57,!o,&87@7!86A1$1y5g5f6g17"
			' Large inputs still land inside the table in mode 8. For i = 1,000,000, 1499 × 667 =
			' 999,833, which leaves a remainder of 167, so the result is this entry. With any
			' other a0574 the same call returns Nothing.
			Case 168
				puzzleCode = "I84@16@81#849$9l1$89A9%82A2!<A9f6s4!574f685@62@5g"
			Case 169
				puzzleCode = "H9e9%7f7321&59@6e<6A1%uC9f16Ar#89@7g16y$2e5gw"
			Case 170
				puzzleCode = "H7f5g2%5632%69A2&15@1e8<4*o61*16@8gpA5!1572$9&5#w"
			Case 171
				puzzleCode = "H68A89$k@4561@4#96A97xe2%8&87916A1%53@i?@8ez9Av"
			Case 172
				puzzleCode = "H9$8&2!5f749r@4!13A8643g2*6g?8vA2g21@6214g9f4$1f32"
			Case 173
				puzzleCode = "H7g8#9&4$9s82@2!<Ah74g5%5*56983A7$v@96y$7!4!9#94"
			Case 174
				puzzleCode = "J2!u8@9584?*4#976A7<$85A4!6<7A49f6gls984@sg?@"
			Case 175
				puzzleCode = "I87@94@i#675f5149#97A1f93A9&97A3#56u*956#x9@89@5*"
			Case 176
				puzzleCode = "Hof51A657itB67f63@5!,7#649#15@8g587B6jt71A3!965"
			Case 177
				puzzleCode = "H9*7f1f2$8os@1#67A5632%2&1%ix8A2$21@l75!7!1#9%w"
			Case 178
				puzzleCode = "H8g6f4$1459*92A1*16@4f,58!k68*?@1*a0848g5982*9&1f59"
			Case 179
				puzzleCode = "H4#7!9%1*8j51@1&uAn94&5&3%k791A4fj@16o$7g2f6g65"
			Case 180
				puzzleCode = "H3g6f8&1f59672@5g71A86?!9!7#8,67A9*87@8451&5#6g5g85"
			Case 181
				puzzleCode = "Ho*<Ah#j71A83*32@71#xA4$798@8g215A759$859A3e3<"
			Case 182
				puzzleCode = "H9s@51@p69m85At!v@5#459*7tg67@8g789A<5s894@v@452"
			Case 183
				puzzleCode = "H5g6*3f1452ga0852!98@7&4916#9178e?@4fkA7ft21*9#1&76"
			Case 184
				puzzleCode = "H2$6#8g9f7w16@91f79B2%xA1e15B3f5,@6j5$9*9f8*61"
			Case 185
				puzzleCode = "H3g4g5gj73etA8&p@9&5214*4i8*69@8*pA8gql%9%2%<"
			Case 186
				puzzleCode = "H8*5$1e9h7&?A6g87@8%jq!51z$96@6g86A2$s89!1e1g82"
			Case 187
				puzzleCode = "H1e9&9&4983e59A5fw@6fxngk97!67@9*87A9*43<f1#9%u"
			Case 188
				puzzleCode = "H4#8%7&3g78u2@8*98As92!1e1%97132A9*45@6t4*2!9f8!78"
			Case 189
				puzzleCode = "H1e4!5g4l1*21A8e76@7e7549&6913#79@8*98A1&8167g4#9%85"
			Case 190
				puzzleCode = "H4!8&2e9e4nu@6f57A6s4!5g9%87o3A8g43@9j5!2%1$3#16"
			Case 191
				puzzleCode = "H3#5g7&9e97n4@3#?A8645$9e5!68953A8*51@8562*3!9*8g?"
			Case 192
				puzzleCode = "HvB9eq62@49A9*z@3e8521%hx#79@7g<A96@643#53B15"
			Case 193
				puzzleCode = "H9e5!4*7%?6i@6f97As52%8g1f75?4A9e16@8751&1$9f6go"
			Case 194
				puzzleCode = "H5g4$5!8*21u4@1e61A6813#3!2%496nA8g86@h95*7g5g8g17"
			Case 195
				puzzleCode = "I21@64fn64571g1$6vAs4!58A1e9m8Aj!3*56hy2g978@8g"
			Case 196
				puzzleCode = "H16A74fu@ki@4g98At75!2!1#9tyA1#67@7864@1$894A69"
			Case 197
				puzzleCode = "H4!9e2$9&x9t@2!13An95*3%3%9m58A6!98@8497#9!2!8ew"
			Case 198
				puzzleCode = "H1e4#5f3%hs9@2!14A7861$7&8gj698A1g98@21t%6!1$6fw"
			Case 199
				puzzleCode = "K6f5!h94*6#u5f14@7!79nA,5&79@4#2i$1*2143e2ehA"
			' In mode 8, i = 199, 1698 and 3197 all give 200 after the remap. With any other
			' a0574, i = 1698 is above the highest Case and returns Nothing, so this entry is
			' reached only by i = 200.
			Case 200
				puzzleCode = "H7g2e4f8596!17A8!96@9fr87g8169%j@4g,A7&hr#9#7g81"
			Case 201
				puzzleCode = "I49A5g95f,2*2!3a0851p&pA6$5864A73!2!p4&64$52A8*"
			Case 202
				puzzleCode = "H7!8&2$6571#59A9*87@2!95p%5816#89@9e<A5*59<$9&1$w"
			Case 203
				puzzleCode = "H5!2%7g9q7&98A9f98@1$9?4!s94&13@5!vA1&78o!7g2!72"
			Case 204
				puzzleCode = "H85A95@7pf3<A57f61@9&764$4?g93@6!7<A13*t94@89A71"
			Case 205
				puzzleCode = "IwA6f81$9t*6er2A5p&16A7f6971A32g8&6we89%89A1#"
			Case 206
				puzzleCode = "H1$7f9*7984#56A6#?@7f1784g8p6#13@6$81A1evue2*9$79"
			Case 207
				puzzleCode = "H4!2%4#9%7i84@8g67A6t4#9&9#956mA1$87@6758%1#1%6gt"
			Case 208
				puzzleCode = "J9!p&157$92f6g794B1&p4Atg?B51%7#<%9p%q!71@"
			Case 209
				puzzleCode = "H9%6f8e6f<873@1$79A4915$9f2*v7qA8!<@1492$4f2g9!17"
			Case 210
				puzzleCode = "H8e8%1e4#68j9@1#61A5t9#1#8g81u7A3%?@9871$5!7g2!?"
			Case 211
				puzzleCode = "H8e7!4g97t#68@9!589A4#73C9&51A65%96@8g5743!6*9e52"
			Case 212
				puzzleCode = "H14A78@689sjA3<95Am@5ifi68@<A1twA1q76w@97At"
			Case 213
				puzzleCode = "H8$6g3#4?5f98A9*21@3#9458#6492!79@5*32A8*59,*1&1e58"
			Case 214
				puzzleCode = "H2$6g3!69sf86@8*q1A4g<C4#pAze87@8$h63%1#3g21"
			Case 215
				puzzleCode = "H6g9!2!1z5$98A7f67@1go83&q87!89@2!32A2%7456g1f9e98"
			Case 216
				puzzleCode = "H5#5!1g1%876q@9&59A8617g2!9e681,A2!21@u74&4!1&3#95"
			Case 217
				puzzleCode = "H2%9%5g3!s9h@3!13A97n$1e3#76<3A6#u@5984$4#1%9f,"
			Case 218
				puzzleCode = "H7f6f6#xng13A9*32@9%14n&7<9fp@3%79A8&9643#5#5!13"
			Case 219
				puzzleCode = "H2f3f9$17649852A4fp@2ie14#32!9683@9f<A6s9852%9*8*13"
			Case 220
				puzzleCode = "Ip@98e453m69!8gh2Ah7g89A4!,62A82!3!7r1z5g9k@9f"
			Case 221
				puzzleCode = "I59A9!ve873e7fr4A9j!hA6f9j1A51$5g852g91#97A7#"
			Case 222
				puzzleCode = "H9%1%9$5214g<@7f658A1&51C2e89A14&96@4*q62*1#1#89"
			Case 223
				puzzleCode = "H5#1*8e1q2g43A9&93@8*7q9%9n3%71@8*<A1%m83!5g3#45"
			Case 224
				puzzleCode = "H9%9$4f8143e59A1e?@8*?i%?56%13@8g?A1#k13g6g5&17"
			Case 225
				puzzleCode = "H8e1&9f6!59321@4e,A58?%5!1$975?A1%89@6158%8*8#2$71"
			Case 226
				puzzleCode = "H7f7&9e5682!79A7f63@2$9t2*1586g14@2e78A9%9867!8*7#93"
			Case 227
				puzzleCode = "H5$6*7f91we14A9f45@3#97<&1493eu@9fjA3*lu!9f1g72"
			Case 228
				puzzleCode = "H8#3e5f5h4#rA7gp@2e67z$y92f45@8e54A4!u<&9&4#49"
			Case 229
				puzzleCode = "J2&2i@5h943*1$768A796$97A8%96hAr!3g93h572@87ek@"
			Case 230
				puzzleCode = "H2!7f3!6o3!72A7gp@2!87i%89<&21@8#52A9e4917f8*1%89"
			Case 231
				puzzleCode = "K8*3#7913f7!983&16@3#n95A451&<@3!794f5!1432g8*83A"
			Case 232
				puzzleCode = "Il@32@7z&81$1$8k49@7fuC3#y@9s8!6#71&7691@j@1#"
			Case 233
				puzzleCode = "HzB9$15,fpAv7952@89@32Ap@84@v5m6A8*7951f92B69"
			Case 234
				puzzleCode = "H5!6!9$8y9#67A6#68@8e,81e7o1$79@4f<A5$k43&9&8g21"
			Case 235
				puzzleCode = "H6g7g5!<94e?A5g59@6*,17g9176f15@8g69A6g5h2$2%1#<"
			Case 236
				puzzleCode = "H1e4g7!2$<9q@1&14A8493e9%6f8u72A1&78@58yg1$8*4fj"
			Case 237
				puzzleCode = "H9f7g1$7g4&59@im,B2!56A7f89B853<7@6g8g3!7!9e97"
			Case 238
				puzzleCode = "H4e6f3g1672%58@3#164A1$jC8*58A51%96@1gl74!2%3!74"
			Case 239
				puzzleCode = "H4!6g7eq82%vA9*15@5!5643#95n%21@3!97A1f8l1$2%4f69"
			Case 240
				puzzleCode = "H6!5g8&7g875w@7#59A93<&4#3#7opA4!81@8i6*5g6#5f67"
			Case 241
				puzzleCode = "H9f9*2*72hg59@6*6vA9$51C2!89Ai#97@1e6571#3#3!81"
			Case 242
				puzzleCode = "I54@59@698#16%2%5l79@6fuC1*87@1,8e4gng9q7@97@9f"
			Case 243
				puzzleCode = "H5!4#3g17x$58A2!62@5g9n7%?68gv@5f61A2%v32f6f1$69"
			Case 244
				puzzleCode = "H4!8&1e9f79j8@4!81A59w!3!9*s162A8g51@5y1$8*9f4#21"
			Case 245
				puzzleCode = "H8$7f6f6!96457@65$13B1&21A6%93B1$693@i73#1$7f9*51"
			Case 246
				puzzleCode = "H892A1e7862@79A9%<@9*15r%8u5&98@5!vA32@9lf94A689"
			Case 247
				puzzleCode = "H9e3#3%8$157l@6f98A8973%3e6*71562A2!p@8179&9e9%8#21"
			Case 248
				puzzleCode = "I97@96@63!971fh32e79A9$92A7f<A7gq81#654!<3@32@6*"
			Case 249
				puzzleCode = "H6!1%8%9645#51A8gp@9&o16$7l3%98@5g79A6g9176f1*7f94"
			' A String argument such as "249" converts to 249 before the body runs. That gives
			' this entry in mode 8 (249 + 1) and Case 249 otherwise. A String that does not parse
			' as a number raises InvalidCastException during the call, so neither the remap nor
			' the lookup runs.
			Case 250
				puzzleCode = "H51A97@432f532A89*68@7eh5g4p#78@2%<3A86g4975@83A87"
			Case 251
				puzzleCode = "H9f1#3!4#5iw@5!43A8165g7g6%86214A1%,@9753%2$5f1#69"
			' The argument 1750 separates the two modes. In mode 8, 1750 Mod 1499 = 251, and
			' adding 1 gives this entry. For any other a0574, 1750 is above 1500, no Case matches,
			' and the result is Nothing.
			Case 252
				puzzleCode = "H7&2$1#9!5oz@3!16A4k9f7g2flh7A1&32@lt!5!9*4#96"
			Case 253
				puzzleCode = "I98@78@163e62!4!<893@8g<C3!59@n75&4!14#9t4@98@2*"
			Case 254
				puzzleCode = "H1%9*6f7g3hl@5g49A7t9e1f2f83<7A6*68@5n1$3#9*5!69"
			Case 255
				puzzleCode = "H2e5f6!3g1x92@1e71Ax93#6f2f85w1A1#98@6179f9$9$7gv"
			Case 256
				puzzleCode = "I?@64@68*178g8169e51A2!57A8!uA8*9v3#,6#685@58@8g"
			Case 257
				puzzleCode = "H164@94@68794521A98#62@9&598$953f81@7&4<A21456s8@79@496"
			Case 258
				puzzleCode = "H7f8!7!1*97652@3g21A9657$7#3%59h6A3&69@oz!1&9*3#49"
			Case 259
				puzzleCode = "I1%?A56o17A1$h453@z@89#859@91@3m4e21A1,572A3#2%"
			Case 260
				puzzleCode = "K8#1#7g6i3%9f983B62!86A5*k3B87%9!9563!8$4!95A"
			Case 261
				puzzleCode = "H2e5!2!4gn459@8*61A43ng1e8&97158A6$49@9581&2!1g7gu"
			Case 262
				puzzleCode = "H983A3#876%p7B768A9%5493f81u*<Al1Bj!p4f51A217"
			Case 263
				puzzleCode = "I86@721@9fn16A9vB5s8%9f1g9qvB798An4!13@497@2%"
			Case 264
				puzzleCode = "H4!9e3!n64g79A7f68@4!3n4!6815*95@3#pA1#nsg6%8g95"
			Case 265
				puzzleCode = "H8e5f8g6w1g13@8*4?A3!pC3!79A89$86@8eov$9*6f89"
			Case 266
				puzzleCode = "H4f2$9eox!79A2$21@2$1698e1495#v@1fvA7e1532g8&2$17"
			Case 267
				puzzleCode = "H7f7!4f6y8$97A9!p@9$9215$7495$21@7f51A1f59w!2g1%13"
			Case 268
				puzzleCode = "I61Aj@7#7of7f821A6m!85A5g7x8Am!2!q6!97@zA5!"
			Case 269
				puzzleCode = "I81@j@943f87g3#14t5@1$91C1%76@97n%2!85gkx@96@1$"
			Case 270
				puzzleCode = "H2$7g6f4968#97A2%15@9&14se5813#v@4g52A1$7,5#3g9f13"
			Case 271
				puzzleCode = "I43@l$92!7if3!53C8j16Cx985C7#1%583g82go1@9*"
			Case 272
				puzzleCode = "H6g3g6e9%54u2@2!jAkt!2%1&65783A2g69@43<g1g6!7!54"
			Case 273
				puzzleCode = "H3#7&5#1&87493@5&85A68ie2%3g74o8A8$r@8i2$8*9*8!51"
			Case 274
				puzzleCode = "H65A89@916f7a08529f?@7e956fw1g97@1g596At*8s9@xA84"
			Case 275
				puzzleCode = "H5!6$2$8x9!62A1#89@9f8o3&r84g17@1g79A9*h45#8g2$97"
			Case 276
				puzzleCode = "H9!3g9*7o1f15A6#92@3#9213eiyfv@1$98A9*m95&8$4&<"
			Case 277
				puzzleCode = "H9f9&2!4!5h43@9foA1568*5!5*q8jA6g97@21re4#1$4!p"
			Case 278
				puzzleCode = "H8*3e5f5g216u@2g68A4578g9#3fm651A7%71@lv*8*6g6g71"
			Case 279
				puzzleCode = "H2!5!2!8s9%89A1*96@8*zpe6152$49@8*jA3g1657#1e6g81"
			Case 280
				puzzleCode = "H3g9!8ghr#52A6f89@1$45m$5m1&j@9&92A9&9843&2!4#n"
			Case 281
				puzzleCode = "H7f1$9#1782%vA3%16@8*6m8e9175f13@8g79A7g8179&4e6$w"
			Case 282
				puzzleCode = "H1%1#9*7gvq8@2!89A5764g3#1fl174A1*p@61z#5!2$9f62"
			Case 283
				puzzleCode = "K1$5g3!9m1$1#879B51*69A6fj3Bzg8&6<7%4#9$vA"
			Case 284
				puzzleCode = "H4#3&7f9ej915@6!95A9721$3f6!n759A9&94@6q8*2$8g5!79"
			Case 285
				puzzleCode = "H4#1e3e8g78491@7g61A9t4*2*6f6opA5f79@s95&5g1#1#15"
			Case 286
				puzzleCode = "Ih@p@we765f7894!21A3!87A5&72A1g7951&n9&<8@?@3*"
			Case 287
				puzzleCode = "H<A97%x*7693A8<B1459$2%4f749hB817A968%sg7uA85"
			Case 288
				puzzleCode = "H83B9%94@k81@2$vA6513*9*9*5<zA9*17@8k9@8&98Bo"
			Case 289
				puzzleCode = "H3g9e2$9&78214@81#14B9&49A9&97B6fr1@9872!8g4!1%?"
			Case 290
				puzzleCode = "H2%4f9!61wg52A9*98@8&9513#7586%v@1e89A4g86j!1f7!?"
			Case 291
				puzzleCode = "H1%2$9&6714#v@3#975A1$16C8g51A75&32@9$h96*6!8*79"
			Case 292
				puzzleCode = "J4#l@7hgu@9865!<@6g9wf9ye87@7e9mt@9!15w@7#69@"
			Case 293
				puzzleCode = "H6f8&2%k43*78A8g14@6$79k&9n1$<@4g62A4!9213*1*5!i"
			Case 294
				puzzleCode = "H1&9%5#4f78213@9f61A83o!3#9*5ovA8#85@9871&6f5*4go"
			Case 295
				puzzleCode = "H9&6!3g6!9w16@7g81A9t6#1#7#76153A7g69@9h2*8&8*8&61"
			Case 296
				puzzleCode = "H6*2!9*<u&86@9&956A8%87C7g62Av#97@1$1745#2!6ft"
			Case 297
				puzzleCode = "H58B9&15@q61@m649Bv#49A9$6kB?9h@7,9@1%91B72"
			Case 298
				puzzleCode = "H2&3%3fp56*<A9*15@7g1432g8594#97@2%,A6!5814#9%1ep"
			Case 299
				puzzleCode = "H8#3%8*9452!lA8&51@4g5693!m51f76@4!21A8&7x1$9$6g51"
			' In mode 8, the remainders 299 from i = 299, 1798 and 3297 select this entry. The
			' argument 300 has a remainder of 300 there and returns Case 301. Outside mode 8, only
			' i = 300 matches.
			Case 300
				puzzleCode = "H4g7f6#qw&81A9$97@5$6745f1495#92@2!83A7&8543!9e7g65"
			Case 301
				puzzleCode = "H982A1%76<@89A9f13@4#h52%m45$78@8g17A76@v7#95A893"
			Case 302
				puzzleCode = "I7g<A<*r9*5g2*71@84q9C84963@2g6f1*t9!869A8*6#"
			Case 303
				puzzleCode = "H6f9%1g9%6t57@5f96Ay95&6e3&h7?A9%91@8162$5g9%8g78"
			Case 304
				puzzleCode = "H9!8&9e85j*wA6g72@4!7965fh75&16@4#?A2*pz#4g9$69"
			Case 305
				puzzleCode = "H7g4!6g5!97n4@8g21A8s6e8g9*96s5A3!16@5l3!9#1*2e15"
			Case 306
				puzzleCode = "I78@32@u*159#1657$81A9ejA7&98A7f14qg516%<8@97@4$"
			Case 307
				puzzleCode = "H6!1e4!9$598l@2!32A1594f9!3g97562A1e?@x93f8g9e8*z"
			Case 308
				puzzleCode = "H4#4!2$8649#85A1&97@3e75lg6795$58@2f79A1$5l7!5%1%97"
			Case 309
				puzzleCode = "H5f8#6f9765!97A9%21@8*64q#6457!89@2!69A3!4m1&9f1*w"
			Case 310
				puzzleCode = "H21f58A43#67hA13*59@xg86A2$6?@8*586A432&i8A5!y9"
			Case 311
				puzzleCode = "J9*16@615$o!7e2e87A76815A71562A1$9*8gj$13n@8!96@"
			Case 312
				puzzleCode = "I<@<A8!l8g8#3%1e759l8C21794$9f9e5!549&vA97@9&"
			Case 313
				puzzleCode = "H8*8e9f5g4q16@6e<A7213g4!1f76q8A5f?@75,g6#1g6f13"
			Case 314
				puzzleCode = "H9#7f4!8e8?97@1$62A7w1e3*9f871xA9$71@9584$8g7!5!?"
			Case 315
				puzzleCode = "I97@91@73!163e98w&59A3!56A1&86A9*9178&8,!152@51@2g"
			Case 316
				puzzleCode = "H6#8g6f9%5l79@5!69Atk!9%1$73k1A4#z@8<3&1e3#4g69"
			Case 317
				puzzleCode = "I69@15@8<&64!9e915?@4&wC2!72@7916e9$85*9?1@43@5!"
			Case 318
				puzzleCode = "H5f9e7f9z3*sA4#86@8g1598&9457$95@1$85A6f14oe9*6g71"
			Case 319
				puzzleCode = "I7fz59@5g?1f69A72@9lq1C9h?4@13A8gy8$15@?4!7g"
			Case 320
				puzzleCode = "H98A68*x@8i6@56493A4p#n!97f9862A?875@8459@9f6?A<"
			Case 321
				puzzleCode = "H5!5g2$2$6q14@8$a08505wf9f9%156jA4es@z13e8*8*6gp"
			Case 322
				puzzleCode = "J5!91#w1g73!9&j6B5gh9A<&jB68e2!94f958$81*69@"
			Case 323
				puzzleCode = "H2!2*9$6o1%21@4!s8A9*<C3!pAn%59@5!sh#4$5g79"
			Case 324
				puzzleCode = "H1*8g9e9ehl3@6e?A49h*7g1#j716A4!14@hsg2%2%3!69"
			Case 325
				puzzleCode = "H4f5g1%1763%89A1#l@5g64q#6154*95@3!13A9f3l9!7e1e72"
			Case 326
				puzzleCode = "H61B6f9213*15A4h79Az@<A96@,A8?96A9*16n%85B79"
			Case 327
				puzzleCode = "J9f8i@879r2e2$6<A493#32A4!u<Aj!3!7z9l5@83g87@"
			Case 328
				puzzleCode = "H2$1e7e1&4k81@1#96A9z2$8e8e78491A5g13@x13#2!1#8g74"
			Case 329
				puzzleCode = "Iw@96@o3%81#1#i5,@1#71C9e73@4987!9%15$3h2@87@2%"
			Case 330
				puzzleCode = "H8e2$5#6!59213@3f84A8457&6f7fq976A2!t@7t2!2e5!9e59"
			Case 331
				puzzleCode = "Hi2A4#78x@89A5!91@6f56ofo63*79@1#87A97@491#85A4?"
			Case 332
				puzzleCode = "H4!6g7f1e86159@4!82A7?5!1e8gq981A4#w@16n$3!5g1%w"
			Case 333
				puzzleCode = "H7f8*9e8%94r8@6g59A1753&5f4gn567A3!w@qi#1&1g5!79"
			Case 334
				puzzleCode = "H1#3e8g8e81695@i#52B6!87A9e69B8#1r@9682*5!8#1e95"
			Case 335
				puzzleCode = "H1$7g1e2%t1w@59%?B5!58A9f87B8%7z@4532&5g2$3e78"
			Case 336
				puzzleCode = "H4g9&1g1%621y@1f79A<76e7&2$795zA2e96@51u#9!6f2!q"
			Case 337
				puzzleCode = "H95B1*79@14u@8kuB13#51A7%t9B68?4@n15@2!<B53"
			Case 338
				puzzleCode = "H1&9$4!7f14o5@58$<B4#71A9*lB3!154@6521*7g8*7&95"
			Case 339
				puzzleCode = "H8*5g7f5163%xA1%?@5!9r8%x81e93@9*95A7%5684*9f8*<"
			Case 340
				puzzleCode = "H7!6!9&9*96m4@9*95A8q6%4g4#z5pA8g69@mtg5g1&1$h"
			Case 341
				puzzleCode = "I32@14@x9*s!2!8x92@4g78C8gl@mx!1ex*5y9@93@2$"
			Case 342
				puzzleCode = "I76@w@i8*85&9f649s@1&97C9f15@?xe1f51*97q@65@9&"
			Case 343
				puzzleCode = "H2!7g3!1u2&95A7!<@9%3<8g75rg14@8g89A6g65w$2$9&89"
			Case 344
				puzzleCode = "Ik@62@51%<4g17k&16A8g79A2$<A3!6q7g643#p5@95@6#"
			Case 345
				puzzleCode = "H83g59A61%k81An!l@z&67A8*749@1et9A492!m1A1%896"
			Case 346
				puzzleCode = "H8g1*4#1&5zp@4!21Ayo!3!2$r587A2!21@6172%2!9#6!69"
			Case 347
				puzzleCode = "H9%3f4#8165g94A8*32@1ex75g5681#17@4!pA1$8143e6#6g21"
			Case 348
				puzzleCode = "H2%9f5#6174$14A1e67@3&1586#1732f21@5!jA2%l95*1f4!13"
			Case 349
				puzzleCode = "H1*2%7&6g65792@8g89A8l7g4f9%43<9A3&87@32i&8*1%5g51"
			' Two arguments that differ by a multiple of 1499 return the same string in mode 8.
			' Here 349, 1848 and 3347 all give 350. Between two such visits the index steps
			' through all 1499 entries once. With any other a0574, only 350 reaches this entry.
			Case 350
				puzzleCode = "H7!1*4#9e5op@7#14A73<f3!9&8s92A4&21@5689%8&1#7!w"
			Case 351
				puzzleCode = "H7f8g9*1q2f83@1%6yA2gmC6g15A17e97@9*7t9#5g8!v"
			Case 352
				puzzleCode = "J1#721@589w1$3#5pA1,f61A1#7962A98#8!j571u@62!69@"
			Case 353
				puzzleCode = "H71#58A8497165B71$i@9!y2$783#13@9e598Bu68v7A6!958"
			Case 354
				puzzleCode = "H4!7e9*9f6h?@3!67A6?7%5$8g?5vA8%67@4m6!1f9!1%67"
			Case 355
				puzzleCode = "H6g9!1f8e7k69@2fvAh92$7!7&985wA1eu@sje3g9f1$65"
			Case 356
				puzzleCode = "H3%4$5g1ep5y@ufwB3!13A2e98B3!5j@97wf2g3%3!17"
			Case 357
				puzzleCode = "H2%9f6#49q!21@8g521A7fpC1*97Amg78@8g6j1f4!8e96"
			Case 358
				puzzleCode = "H9%8!6g8m1$nA8*97@5gq71#1q2g51@7!76A8#t96%9f2!89"
			Case 359
				puzzleCode = "H5g6f5!3#2h73@4#67A?15g8*4!1z53A1&97@75t&9f9*9*17"
			Case 360
				puzzleCode = "H1&4#2!4986$64A4*57@1%5891&?h*51@8#97A1g95z$2*7!56"
			Case 361
				puzzleCode = "I61A4!89$z2$1$154Aj3*91A7%75rA83g9e4o!ng93A1&"
			Case 362
				puzzleCode = "I21A1$yg156#5gt9A?5%83A8g7r8A68e8g957%84&vA7g"
			Case 363
				puzzleCode = "H6!2!8%9751&79A9f85@4g7164$9163#69@5!wA5#56p*1%1*89"
			Case 364
				puzzleCode = "H9&4#8&t21e78A5g49@1#6214*o78$?@5gwA1f57t&2&1e94"
			Case 365
				puzzleCode = "I?A1$21eu8%6*821A1xe21A6#9768A79#8*1te52&78A1$"
			Case 366
				puzzleCode = "I79A3!p%492$6#8<Ah5g79A3!5x8Atg4#u4#92!13A7!"
			Case 367
				puzzleCode = "H1#4!7g6g3n16@1&57A1u2*8*5f867a0855$95@3<5*2$8g1f68"
			Case 368
				puzzleCode = "H1*6#3g5894$98A8#92@9$5s8&4913#59@4#13A2es45!3!9f93"
			Case 369
				puzzleCode = "H8%pB9fij5@6g84u@157&6f1#57p@759f17@?i&82B3!?"
			Case 370
				puzzleCode = "H8$4#1$2!17956@2!95A16wf8&2f56497A6%56@69p*5g1$6fl"
			Case 371
				puzzleCode = "H4*4#9%i43epA1#97@9&91t%6s1f69@1g21A1#u21&7g1$p"
			Case 372
				puzzleCode = "I21@13@783g57!9%65v3@3!98C4fj@69s%9*97f1789@15@9e"
			Case 373
				puzzleCode = "H2!5!3%5962*89A5g69@4fx82!in*79@7!21A9$i32%7!2e17"
			Case 374
				puzzleCode = "I1#9z5@8*7,!17A15@o51rC68<97@93A2$6w!97@984$8&"
			Case 375
				puzzleCode = "H9f2!1%y?e89A4gi@1$17r#9756#54@1#<A8g4958$9#3%95"
			Case 376
				puzzleCode = "I52@71@m!985#u87!sA5g56A8&13A1$6743!x3#793@76@2!"
			Case 377
				puzzleCode = "H4!2&6f2&89y2@yg<B3e51A8g96B6#879@83<*3!9*1$79"
			Case 378
				puzzleCode = "H3g8&5g9675!pA9&89@4#1567#15o$y@9%16A9%7493!6!8&94"
			Case 379
				puzzleCode = "H71$14A96#8o5Aw$<@95fzA8*965@2!687Ar1eu8A6g217"
			Case 380
				puzzleCode = "H9$8&5f5#732i@9e51A54of1$3!s162A2%58@osf9&1$6g59"
			Case 381
				puzzleCode = "I61A8!67#579$2%n9A157%pA8&8673Ape8g158#14#21A6g"
			Case 382
				puzzleCode = "HjA85@r8*9zA61%?@1#5vgh9*98@6g897Al!6t7@59A68"
			Case 383
				puzzleCode = "H89A91*p@96t@3gtA<75&7g2*178?A2$94@7i8@9*9nA89"
			Case 384
				puzzleCode = "I94@78@h#782g54i#hA9f,A9e97A2!hx#,6#m1@21@5g"
			Case 385
				puzzleCode = "H5g1&8!2e98m3@4!pAm68!6#1&15789A9*69@6584*7f7g9fi"
			Case 386
				puzzleCode = "K6f1#5!97h$9*892Bne59A5g974Bi#7gi78$8e5*51A"
			Case 387
				puzzleCode = "H52A76@1r*95Bo&j@3!917f758$81@1&i4B7g3o4@85Ap"
			Case 388
				puzzleCode = "K2%5f6159f6g861$<@9*6k1A9t!v@5!813#3%86u%2f64A"
			Case 389
				puzzleCode = "H71B3g84p@16A4n15A3fq2A76g79A178jAw@1q*89B68"
			Case 390
				puzzleCode = "H9#2$4g8p7g15A2!69@4#rh#1658%78@7g13A1$1598&2!3#s"
			Case 391
				puzzleCode = "H9&6!7&7%9sh@2e69A5891*3e6g5y69A5&62@5i2%7g1$7!57"
			Case 392
				puzzleCode = "H1#3%7g6g956h@s!<B5#96A9&73B3g9n@8543!2e9*9fp"
			Case 393
				puzzleCode = "H8&9f9*5#6m85@7g78A8x9e2g9$r2hA3&75@4921e9f1e2$49"
			Case 394
				puzzleCode = "H9&4$7g7%iq8@3!51Ah32&3%4g57r8A7f17@m83g4!1#4f96"
			Case 395
				puzzleCode = "H9!7g5g5s6fzA1#51@3gz93#1573%91@4f69A1f7t4g2$1#87"
			Case 396
				puzzleCode = "H874A1#7<6@67A5g15@7!7932f8972$87@5g85At@w1*16A459"
			Case 397
				puzzleCode = "J9*,B8rk!6951*9e162@pA86@h#6!5y6g945<8B7g16@"
			Case 398
				puzzleCode = "H7e7g4#89p#91A5g13@1%v32*57z$51@1#62A9&7j5&5#9e<"
			Case 399
				puzzleCode = "H7g3#4g9e1,57@4#79A9816e4!8$71x5A9f89@5673g8g1#5f15"
			' The mode-8 index for a non-negative i is its remainder plus one. So i = 399, 1898
			' and 3397 reach this entry, while 400 goes to Case 401. Without mode 8 the index is
			' the argument itself, and only 400 matches.
			Case 400
				puzzleCode = "J1#r#7z&98$5!t1B9f721AofyB65g9*82!7ze94*13@"
			Case 401
				puzzleCode = "H2e2$4$p79#<A9f13@7ex59#9z5*k@8*59A1$8m3g2&2!16"
			Case 402
				puzzleCode = "I87@96@89#,2e6p5*89A3!89A4f94A1e5816g?9!u7@21@5%"
			Case 403
				puzzleCode = "H2%3e5g3&o4p@1&wAo84*2!9f5j73A9*j@1673e5g7g1%p"
			Case 404
				puzzleCode = "I15@43@m9&72e1#79213@5gvC7g69@5p4f3!98&74<@93@1#"
			Case 405
				puzzleCode = "H9&4f2!5!o613@of79B7&13A5f59B9&q1@s21f9$2%7g21"
			Case 406
				puzzleCode = "H9f7!9&1*8lp@1g32Aj85g1%1&9z63A5!63@mtg2!5f6*95"
			Case 407
				puzzleCode = "H85A16@5<*759Awen@9&s1&978$87@1%974An&l59@51A17"
			Case 408
				puzzleCode = "I32@21@79%752!1732&wA1%59A1f57A4ft97!?1e6<@93@3#"
			Case 409
				puzzleCode = "H6f9e5!k74$87A1#93@1$5786%98p#98@6!pA1gh32*2%6gh"
			Case 410
				puzzleCode = "H9&4f3%zi*79A7fz@2$ik$56m!14@9&21A1%5761#5f1$,"
			Case 411
				puzzleCode = "H1e,B4$21s8@8*6h9@214g6e5g<73@s5g61@jhe54B7!96"
			Case 412
				puzzleCode = "H3#5f9&1&r857@15#jB9*32A9&97B1#3<@ks!1#1#9&43"
			Case 413
				puzzleCode = "H9e3!1e3j1gt@9&498A8g21C1ewA68gp@5!6583g1$8g94"
			Case 414
				puzzleCode = "H894A7f7216@uA7g98@1em,e2i8&98@2e13A79@k7!14An3"
			Case 415
				puzzleCode = "H4g2!1*2$,156@4!94A6785#5!9f95z3A2%97@l13f6g1#8*t"
			Case 416
				puzzleCode = "I86@v@597%82g1#67981@7$86C4g32@8<6$9%53!84p@49@2!"
			Case 417
				puzzleCode = "H2$9e6#q91#43A1$17@1*8495#q76f93@4g97A1#6p5#4$8e?"
			Case 418
				puzzleCode = "H5!2$2$8&578r@4f14A<96f6#5g7o84A9%51@8k9*4!9$5!93"
			Case 419
				puzzleCode = "H8*4$4g5#m893@6#49A9514#2!7!56z7A3#m@l59*3g6g8!14"
			Case 420
				puzzleCode = "H1e9$8%5976#79A1$71@9&n14$6581g61@7g14A3!k,&4#1&21"
			Case 421
				puzzleCode = "H6g5#2$1659f64@1#681A8*17C1#pA56%w@3!8497!4#3!52"
			Case 422
				puzzleCode = "H3e7&9ei72$21A9f13@6*,n!3n1g72@1e78A9f5o3!7$9f<"
			Case 423
				puzzleCode = "H2!2!2!1$7uz@54$vB2%uA6g62B4f216@93h*5g7!7g?"
			Case 424
				puzzleCode = "H5g8e2%lyg13A1$68@6fz59$8l9$p@9*59A1$8y1g2*6#n"
			Case 425
				puzzleCode = "I49A7f67f179&1#758A9s#vA1#8674A67g6e569%82!89A9%"
			Case 426
				puzzleCode = "H1$9!8$6g5op@79&45B5#21A2$21B8*9t@o67e1$4$3!21"
			Case 427
				puzzleCode = "H8g1f2!1$69y3@5g51A7l1%1e6!83i7A2%32@1,7&3*5#9e69"
			Case 428
				puzzleCode = "H1&6!7f3#8r57@9$89A65hg2%9f67891A9*61@5962f6g2$5gt"
			Case 429
				puzzleCode = "H1%5g3!4953f89A8&76@1#75<&x81g<@1*85A1$86<$2*2!<"
			Case 430
				puzzleCode = "J1*?5@k1687g7gt9A674#wA8!yuA91f8&857ri@51#93@"
			Case 431
				puzzleCode = "J3!r!581#89*9*497B9%891A21fkB74f7&98#592f79e78@"
			Case 432
				puzzleCode = "H8#3!9f9z2*17A9f92@3g<78&1495$79@1e97A1#2i6$4$6e96"
			Case 433
				puzzleCode = "H9!4#4#43<g63A6g?@6g5968#7156$96@3#13A4#6215%1&2%96"
			Case 434
				puzzleCode = "H2$8g6%4597$51@74<t@<@<9$p64@<@493l7@7g1z2&9f2!p"
			Case 435
				puzzleCode = "H956A8g5?6@14Anr9@sgh2*1q#5p@6hyA78@?1%95A958"
			Case 436
				puzzleCode = "H3%6g8%o73f<A9eq@1$lyg6h4#95@2&14A1*6458*8g9*51"
			Case 437
				puzzleCode = "H7e2!9*9fw176@3!64A9452$2!7!17986A6g75@8493e6f6#6g97"
			Case 438
				puzzleCode = "H8e1e8*5!67i5@8g67A7n9$6!8$j815A9*95@8165%7&9e6!21"
			Case 439
				puzzleCode = "H7&3#1&97,&49@3%869A9&94C2%16Ak&78@6e84ue2$7$21"
			Case 440
				puzzleCode = "I?@51@,&o8*1u5%79A1#59A8#97A4#7849&152&n9@96@1$"
			Case 441
				puzzleCode = "H9#1$9f8%56<7@8g93A1675f9*3gj951A7g87@9568*6e4#6!v"
			Case 442
				puzzleCode = "H2&1f1#4#5<67@7gvA7582g1#2!9p78A9f79@7981$6f9e7g89"
			Case 443
				puzzleCode = "H8*6!3!3#8v53@8&96A7h5#1#1$95t6A8&96@5i2$7!9e7!96"
			Case 444
				puzzleCode = "H2$1&2!5!514u@4f89Au74e8g1#<873A7g93@k63%4f3!8g97"
			Case 445
				puzzleCode = "I7f85B1*<9%9eoh$698!,A8$172e73je7g964*81B5g9&"
			Case 446
				puzzleCode = "H9*9%4$3#3m91@6f78A1593f7g4g96521A1#13@8954*8&9*1%<"
			Case 447
				puzzleCode = "H695A9&4516@21A4g95@2g8917e<97e89@1&43A?@879!96A984"
			Case 448
				puzzleCode = "H9%3#6#6#45n1@7#98A7p6%1e1e8<93A9*<@4962e3!8*9!62"
			Case 449
				puzzleCode = "H2%6*5g3e14593@3gpA7n3g2$9&16o4A1#13@68o%5f9e5$i"
			' Stepping i upward from 0 in mode 8 visits Cases 1 to 1499 in list order, one entry
			' per step. This entry is the 450th stop, at i = 449, and the walk comes round to it
			' again at 1948 and 3447. With any other a0574, i = 450 reaches it.
			Case 450
				puzzleCode = "IwA7gufp4f2e3jAw1g58A3g9q8A21f9&154&96e69A5!"
			Case 451
				puzzleCode = "H9e9*9e1$p457@9%21At14e6*1%l9zA1$68@9?7f9*7!5!51"
			Case 452
				puzzleCode = "H2&1%9#5*879v@84*78B8g21A5!51B9*6u@87?!8g9%8$56"
			Case 453
				puzzleCode = "H4#4$2e9$845p@17#76@x85*7&1%u7h@9f894@7561$5!9*5!94"
			Case 454
				puzzleCode = "H5*7&4!h73#87A9f59@9f9813*7k4!21@9&96A1&14m&2%5*94"
			Case 455
				puzzleCode = "H9f2f9*8715g14A5gz@1#,82erve79@4#79A2!1682$4g5!<"
			Case 456
				puzzleCode = "H2%9f8&9f2%79@?8516A9%68C9$72As6o5@8g9f6*6*7!t"
			Case 457
				puzzleCode = "H1%1#2!2e984r@3!<A78?g6g8gy821A5!98@6985*1e9f6g32"
			Case 458
				puzzleCode = "H9f2!7gx79$95A8&61@2e7t2gu85%t@6*89A1$6132g5f9&z"
			Case 459
				puzzleCode = "I71A82@9687j1A87943@96k@5g<@<97@<753Ah49k3@53A1%"
			Case 460
				puzzleCode = "H8e6!7g7i8#16A8!95@5fr52!x<f68@4e13A3*5498#1e4#95"
			Case 461
				puzzleCode = "H8g7g2e7215&89A6#49@6f9v5#8<6e75@9f32A5*6j8!1%8&17"
			Case 462
				puzzleCode = "H9%7g9$8m9$71A9f78@5!,85!9872e,@4g67A7e8u1*9#2!86"
			Case 463
				puzzleCode = "J3g79$852!n!9$214B7f758Am!14B,f6#83g975!91&51@"
			Case 464
				puzzleCode = "I68@53@83g5i#4<5g61A1$87A9*21A1#1758gl7g?1@89@4g"
			Case 465
				puzzleCode = "H7!1%6f5g7,l@4!<A78q&1#1*75143A1#73@j69!5!1$6$93"
			Case 466
				puzzleCode = "J4f54#y1#97!5g9hB1$j5A87&pBn!3%59&r7g98!w@"
			Case 467
				puzzleCode = "H1%9&2%4983e98A7&71@1e7h3e3h4e59@9euA7f6871g1&3%m"
			Case 468
				puzzleCode = "H856A1g68o@68A3!w@2$7u4&6598!79@6*89A62@782gjA3<"
			Case 469
				puzzleCode = "I68@hg9s4<6f4!173A851#98A8eja08477$3&q69y2f687@8&"
			Case 470
				puzzleCode = "H5!5!3f92h*79@4#921A7g84C3#89A64g13@3!1568g1#3*56"
			Case 471
				puzzleCode = "H3!3&5go54f87@7g3<A8*97C3!69A86$j@1g8143#2$2g13"
			Case 472
				puzzleCode = "H79%<A65oy3B57#79@5!896eo6$78@1#9<B8175693A3f321"
			Case 473
				puzzleCode = "H2!8g2!45l!79@2$8uA9*21C8g89Ai#21@1$1x3e4*3g21"
			Case 474
				puzzleCode = "H7e3%4g8&97?8@8g95A6y1#9#4!x921A1#68@8176#3!7g7!78"
			Case 475
				puzzleCode = "H5g1%5#1573&pA9&<@5g49p*9758#79@1#hA1e1592$4&2$<"
			Case 476
				puzzleCode = "H1%9e6#5763fjA8*21@1#n97%5614#p@8ea0847$?75!5!9*86"
			Case 477
				puzzleCode = "H9e2g1$7981e68A3%89@9*9178%8165%71@5g87A5$7915f2%2*97"
			Case 478
				puzzleCode = "H9e6g6g4!58v3@9&62A78p#8#9*87651A1$93@9452f1%4#6gz"
			Case 479
				puzzleCode = "H6#6f2$jq*71A1#58@5!wi&9568*51@7f62A1#49rf8&1e95"
			Case 480
				puzzleCode = "I69@21@213g79$5$59w1@4#vC5!59@n73!3!16%l15@p@1#"
			Case 481
				puzzleCode = "H1*4$9$7fu781@4g<A9r7%7f7&856a0849&93@6451$4!7f5!93"
			Case 482
				puzzleCode = "H3!8g1#2&21764@7%58A45<f8!1$56792A9&86@z53!1#8*4*73"
			Case 483
				puzzleCode = "IwA1*16$716g4g3lA321f59A8g6s9Ave8&978%71e51A9e"
			Case 484
				puzzleCode = "H6!8*5!8453g93A9*w@6*5213g86o%15@9f86A2$95?*1e1$<"
			Case 485
				puzzleCode = "H5!1e8*2$49s5@8&61A89m%9f9*5p62A3!p@i?%4!5f8*86"
			Case 486
				puzzleCode = "I43@13@75gh7g9163#58A5!59A4f93A9f9862*7i&2i@r@1%"
			Case 487
				puzzleCode = "H5g5*9%1658gpA9%p@1$6597%2169*?@4g98A3#9872%9f6!16"
			Case 488
				puzzleCode = "H8&1*4#1$695h@5!21Auve7g9fx8<A8*93@1495#2e3!2!97"
			Case 489
				puzzleCode = "H7&1#4!9k6*62A9*15@5*8q7g9154f15@9f98A9%94k!8&8*82"
			Case 490
				puzzleCode = "H1e9&1%4981*59A9#94@4#5h7g15?gj@1$87A1%k94!7g1*<"
			Case 491
				puzzleCode = "H8g6!8&63jewA3!32@2&ni*py#54@5!68A1$p54g5%1%n"
			Case 492
				puzzleCode = "H5g4$7f2e91784@6g49Anve5g4!z763A1#93@k68*4g3g6g21"
			Case 493
				puzzleCode = "H5f9e3%9y632h@1$69Ak%h9*u8*521A9f78@i5zs#5*6*43"
			Case 494
				puzzleCode = "I79A1#21*k3*9f2hA832!61A9e5w1Ap&5f496er%15A1%"
			Case 495
				puzzleCode = "H9$5#6#6g86o3@5g13A5867g6#4#45793A9e21@8m9$5&7&6#89"
			Case 496
				puzzleCode = "H3#4g9e2&h972@5!14A93n*2!7!4n15A9*98@6975#6f2!9%x"
			Case 497
				puzzleCode = "H2!5!3%9e175l@3!89A9l4$2$8g9m58A3!97@8p6#4$5!8&<"
			Case 498
				puzzleCode = "H4!7g7g?91&98A8&96@2!9t4&iqf59@3!21A3#un!1&2!97"
			Case 499
				puzzleCode = "K3#8g2i6%3f156#95@7g1576A6if<@3#167%1*y89$4#79A"
			' In mode 8, i = 499, 1998 and 3497 select this entry, since 1998 - 1499 and 3497 -
			' 2998 both equal 499. The argument 500 reaches it only when a0574 is not 8.
			Case 500
				puzzleCode = "H5$6#1$6g8u71@2$68A8516%4#2!85961A1#p@15,g7g2$9*k"
			Case 501
				puzzleCode = "H5!6*6g8&91784@3!89A85jg6g9%6,87A1$13@6<7%1$8#1gj"
			' The argument 2000 lands here in mode 8: 2000 - 1499 leaves 501, and adding 1 gives
			' 502. For any other a0574, 2000 is beyond the last Case and returns Nothing, so the
			' two modes disagree on whether this argument has a string at all.
			Case 502
				puzzleCode = "H97A89&16@8172@5!79A9x8!4#5#uh7A3!u@8172@5!921A?"
			Case 503
				puzzleCode = "H8g9*9%z91&78A6*32@9*2176e7h3ep@8*21A7g58sg2%6g65"
			' For i = 5000 in mode 8, 1499 × 3 = 4497, which leaves a remainder of 503 and gives
			' this entry. The same input returns Nothing for any other a0574, and 504 reaches this
			' entry directly in that mode.
			Case 504
				puzzleCode = "H9f5f1%y83&51A5g49@2!73<eit&t@3#49A6#9758#9&3!61"
			Case 505
				puzzleCode = "J6f95Bl784g,15&8&974@86A68@97%1#q62gq6n1B1#97@"
			Case 506
				puzzleCode = "H?A15fz@,97@1e92A4985&4e2*yo8A9*h@8756@7g987A15"
			Case 507
				puzzleCode = "H8*8*1e64o!79A1#74@3#73he4<6f97@7!51A8%i52%7&8%13"
			Case 508
				puzzleCode = "H2%1*5g3n4g14@3!3jA1*54C9&95A?!<@2gn,e1f3*32"
			Case 509
				puzzleCode = "H7&8*9$5!4u51@9&43A,he6#4#5l71A1$15@u64*1#8e1&o"
			Case 510
				puzzleCode = "H7!2!8#8w1&71@2$9rA9e85C8gjA71$68@2%5y6#1f8g71"
			Case 511
				puzzleCode = "H6#5g2%9z1&13A9#14@3#u67%5897!89@1#87A4$?95!9*4*98"
			Case 512
				puzzleCode = "H6#5g1%7fk869@9!pA7q9%8g9*hm3A9&15@y32e6f1g3!u"
			Case 513
				puzzleCode = "H6f49B9$?987@6!yp@9ne4#8%6172@9n*81@4i5$61B4!74"
			Case 514
				puzzleCode = "H2g2$5g1657#13A1g86@8&q97%7r8g97@5!89A9%5649*1#2$82"
			Case 515
				puzzleCode = "H2%2&1%3e3j56@1#79A4967e7&7#58169A2!49@8764g1%9&3#t"
			Case 516
				puzzleCode = "H4g2$8!h?&94@1g514A7!13C3!21A64g95@1fu82*2g2f68"
			Case 517
				puzzleCode = "J5gi7@8<673g9e589A798!jA2%4563A13g1#675h92@89#78@"
			Case 518
				puzzleCode = "H21Aj@i8&q1Asf98@6g6w$h5#h@8gz6Ak%9?1@13A96"
			Case 519
				puzzleCode = "H2$6*9%3gz7r@89*61B1#<A8*32B5#9x@i43e8*2*9*59"
			Case 520
				puzzleCode = "H7!9%8&65m!<A4!57@8e4h3&68qg21@7!89A8&16y$9$9*61"
			Case 521
				puzzleCode = "H5#1*4!1q4f<A9f15@8g68oe5792&l@1$79A1ep67#6f6#96"
			Case 522
				puzzleCode = "H1f9*1$2!789k@6*68A7?6g1#9$wi3A1e43@1583%5g7g1$y"
			Case 523
				puzzleCode = "J6f965@9?874!2&162A,7#69A7gtxAq!5f<59x8@pf98@"
			Case 524
				puzzleCode = "H6f8*6*8*549t@5g58A9m1$7g3g6opA8#79@7o4&1$9!7f89"
			Case 525
				puzzleCode = "HpA79@k8!987A15%,@4g132g8qg97@7&587A61$95t@52A86"
			Case 526
				puzzleCode = "H5*6f4#98w&13A9e79@5g3i2%97,&62@4#97A8#9562f9f7f16"
			Case 527
				puzzleCode = "H2$7e2g6?9!57A2%16@9$i54$6y8e79@8g86A2!5493!1e2$94"
			Case 528
				puzzleCode = "H5!8e8&97vf<A1ek@6fu57%8l4!91@9*86A8&x15#6*2$93"
			Case 529
				puzzleCode = "H93B6f4l5@21A8<79A7g513A61#98A871wA85@?5!<B87"
			Case 530
				puzzleCode = "Iv@13*17$457g3g97C5h,Cj5hC7!9*968#53#t9@1%"
			Case 531
				puzzleCode = "H2e4g2$1*3o51@9!15A96kf4!3#m659A5!79@5798&7g7g4$61"
			Case 532
				puzzleCode = "H1*8%8gt92*<A8*j@5!<qf3o4!21@5f79A9*9851*8%8$59"
			Case 533
				puzzleCode = "H4g4!3gkh%15A4gu@1%7t2&5792fw@8*79A1#v52*7g8gp"
			Case 534
				puzzleCode = "H8*7g7&6974$98A9&14@5g8651#1z9*81@2!89A3!<83g9&3g?"
			Case 535
				puzzleCode = "H92f14A51$75<A21e53@yg86A3!862@3!967Ay9&r2A3#594"
			Case 536
				puzzleCode = "H7g2g4!1e<893@1$59A5321*4f3#58x7A1*87@kx$5f9f2%87"
			Case 537
				puzzleCode = "H8g4$9e2e21679@84!13B7g98A4#zB6e972@n15&3!3g9$w"
			Case 538
				puzzleCode = "I59@95@94*1,*2168%21A1e13A9e<A9*7o5f6?%679@64@3!"
			Case 539
				puzzleCode = "H1&5#4$zue21A9&15@1&<59%qn%h@9$89A1%2175$9*6g98"
			Case 540
				puzzleCode = "H2$9*7g1&86715@4!89A7153#3!9f8q<A4e<@7<4e9f9%2%51"
			Case 541
				puzzleCode = "H96Al@754gz9A87&21@7e321f?1e94@9f163A69*7162@21A94"
			Case 542
				puzzleCode = "H5!2%1&9p6#59A6g?@9*1y8g71,e75@8#95A8e?91f9&6f67"
			Case 543
				puzzleCode = "H1#8g1e6s1%59A8%98@1*69w*5n3!69@1#32A4$<89*9f2%59"
			Case 544
				puzzleCode = "H4g7g7%1fh695@32&86B1#51A5g59B2$m9@4983&1&1f9*79"
			Case 545
				puzzleCode = "H1%1e9f3ety9@2%91A9657#5g8$17j6A9f13@9145#8g7e9%14"
			Case 546
				puzzleCode = "H1e6!6*4921e21A1*68@3#5217&1798%98@6f87A9el98e1g5!97"
			Case 547
				puzzleCode = "H92f13A4s15nB45$p@5g681#w1*62@9&o7Bi58,2A5!521"
			Case 548
				puzzleCode = "H9*5#3!1&i4k@9f<A7<3e9&6f67152A1#v@94p*3!6!5!l"
			Case 549
				puzzleCode = "H4f9e4!mh$89@6#7uA3%91C3#?A79&79@6f,98*2%7f51"
			' In mode 8, i = 549, 2048 and 3547 reach this entry. Because no Case body touches
			' a0574 or i, the choice made before the Select is final. The string assigned here
			' cannot be replaced by a later Case in the same call.
			Case 550
				puzzleCode = "H9f1#7fy65f21A9*86@4!9v5#l98e13@5$pA6f9867!7g3!87"
			Case 551
				puzzleCode = "H13B1$m@8152@83o7Bm!zA1g659Bh3k@5t9@1$<B69"
			Case 552
				puzzleCode = "H2!5#1*64s!68A9fw@7g4987&4579#59@6f53A9*8695#8$9f98"
			Case 553
				puzzleCode = "H1%9%8&5f521t@2!76A4576g8*2$zk1A2*94@z32e2!2!9f96"
			Case 554
				puzzleCode = "H6%4f5*8*76891@9#<A6845g6*3#6szA6*95@6n3!7g9e8*84"
			Case 555
				puzzleCode = "I78@w@52$8ue6i8#79A4g86A2e89A9*63<f892*z7@83@7g"
			Case 556
				puzzleCode = "I51A1$14#698#7g695A3k*67A3&6759Au%2$814#49f94A2f"
			Case 557
				puzzleCode = "H1&6g4!3#15z3@<f15B6g97A5f68B4$m4@5i8*1e9$6gr"
			Case 558
				puzzleCode = "H1%jB59h*13A56g62@5g587A78g62@8&t9A9f54?7B7gv"
			Case 559
				puzzleCode = "H2%2&8g6g156n@1&95At91%9*1*mv6A4e32@9t4e7g7!9$p"
			Case 560
				puzzleCode = "H3g93B1584#71A97e59@8e451A74$62@3!893A9&78i5B9e32"
			Case 561
				puzzleCode = "H1g8g9e5761%pA2%21@1e9p7#,57g81@2!<A2!<74$1&2e21"
			Case 562
				puzzleCode = "I13@13@1wf21*3#9yn@9eoC3#p@6514#4f98%87u@68@9*"
			Case 563
				puzzleCode = "H2%3g2$6f96214@1$81Ay98$6f2g6i32A1$81@73j&2%2!1#78"
			Case 564
				puzzleCode = "Iz@687@5!6172A578B93l%1#7!179tB2hA869e79@983@2!"
			Case 565
				puzzleCode = "H3e2*3#o71f75A9fp@9*5689!8653!89@1#59A1#m89$9%4#68"
			Case 566
				puzzleCode = "H?A51@ri784A1z?A97@1w*7216@iAot7A8si56@68Ap"
			Case 567
				puzzleCode = "H2$3#6!1f58u4@1e15Ak97&1#1%1t97A4#97@7<3&8g9&9*z"
			Case 568
				puzzleCode = "H51#21A<g1564A61$<@91$93A7%p4@6f6wA7<e621A4gv3"
			Case 569
				puzzleCode = "H2%8#1*s54!89A9$57@1$6749$45o!p@9$98A9ft59%8&4e51"
			Case 570
				puzzleCode = "K8g1#1%76<e7g173B89&79A5!145B45#4#yl$8g8g97A"
			Case 571
				puzzleCode = "H1*8*9#6g5x71@3!<A8?4e5*9f?7hA8$w@1649e3!2*1$98"
			Case 572
				puzzleCode = "H7!8&8*9e73216@9e56A5796%1f9&51679A2!86@58u%9*9*8g89"
			Case 573
				puzzleCode = "H1&8g2$6fr174@1#72A79r#5#1e78<3A5f?@4593f7!1#5*w"
			Case 574
				puzzleCode = "H1e6#6f3&85214@4f83A5?6%2%1$mr1A9$13@u57&7g1$5!15"
			Case 575
				puzzleCode = "H81#13A6s14kB82g71@5!l9f743!13@9*759B9861572A6#893"
			Case 576
				puzzleCode = "H96A59@495*r2A49*21@9&945f,1*97@9f9xA86gm15@?A79"
			Case 577
				puzzleCode = "H6!5!7e9$867i@4e86As64#9*8&93l1A7f68@9617$3!4!2%45"
			Case 578
				puzzleCode = "H8&4#1%9#7<r@tg15B5&87A7g93B2!759@7168e8g8&9f15"
			Case 579
				puzzleCode = "H5f1e6f16k*97A1#v@7&9<8*1u4#79@2f32A9f,<g5!2g15"
			Case 580
				puzzleCode = "H4!9&9#1562f51A7fy@8gs<f96se89@2!<A9*7843g8e6g13"
			Case 581
				puzzleCode = "H6!7g4e95w$61A1g52@1f6591fs98#76@1&69A6g6432e5%1$r"
			Case 582
				puzzleCode = "H5!5!6!1u8#97A3#87@9fi62$5v3&86@1#21A1#sk!8&2e13"
			Case 583
				puzzleCode = "H1e4#9$2g89,5@2!72Anq%8g4*21u7A1g51@94lf6g3!7&75"
			Case 584
				puzzleCode = "H1#2$2eyhgvA2$p@9e9p7#8457g81@1$79A9$6k4$6*3!96"
			Case 585
				puzzleCode = "H9e6!4#68o%91A1e98@2$s86et97!13@1&jA2&1t2*4#2f<"
			Case 586
				puzzleCode = "H9e5!8&3#85132@62%89B7&57A1g96B6f497@8j9*5g7e6e17"
			Case 587
				puzzleCode = "H1$5!4#7659%63A8&13@1$?58!94he58@8g78A1g6m5!2&5!78"
			Case 588
				puzzleCode = "H9&4$9f4e621y@3#89A6v3*4!1#2i83A5g75@h97&3!9*1#93"
			Case 589
				puzzleCode = "H4!4$7!l85!96A9f86@7fs92!95m&83@7!21A7!o56!6g4f95"
			Case 590
				puzzleCode = "H6!4#9$9$l975@52&<B9etA9*62B6eq2@83<e9%6*3#71"
			Case 591
				puzzleCode = "H9!5$5!7u2!<A3gj@9&zi&6j1gu@7g78A1f2153g4g9#17"
			Case 592
				puzzleCode = "H8g2&9*9&49t5@1#52At57!3!1%87694A1#87@mp%8g1g5!?"
			Case 593
				puzzleCode = "H2e7f2$3g8?79@8g49A64pe1$8$97158A9f32@79x$9f6f4#49"
			Case 594
				puzzleCode = "H4!9$6g1e6n75@2g89A7z9!4!9*86s5A1$15@85y&9%1#2!62"
			Case 595
				puzzleCode = "K9&1e8q4!2$l1$97@1e1768A9h&p@8eo5*1#6s9f6*91A"
			Case 596
				puzzleCode = "H8%7&8g9e82164@8g32A8q4!9f7g79,6A4$21@u85%2!2$2!57"
			Case 597
				puzzleCode = "H8&3!3#7p5n94@9$89A91#549f5l!r1A8g68@8q2174g6#4#<"
			Case 598
				puzzleCode = "H1$7e9%6#8i75@5%nAs16%5g1%891yA1$79@5674f6!9*9e73"
			Case 599
				puzzleCode = "H9&6f8g5!945t@8g<A8p7#8g9#q894A5g21@57hg2$9f6*p"
			' In mode 8 this entry serves i = 599, 2098 and 3597. With any other a0574 it serves
			' only 600. A caller moving one step forward in mode 8 goes from here to Case 601 at i
			' = 600.
			Case 600
				puzzleCode = "H1%5#9&4f9sn@21%84@qm!8g2!65p7@7!983@1q4*7g3g2$57"
			Case 601
				puzzleCode = "H9%1e1e4!5f68@jr85A3&49C5fwA8914s@1#6f5!4g9*62"
			Case 602
				puzzleCode = "H8&6g6*6un715@7f71A94*1y$5<gl1A1$98@96521,f7f1$96"
			Case 603
				puzzleCode = "H13Ap*62@4569@5!32As45!5&1%95672A9f94@np@9er1Ap"
			Case 604
				puzzleCode = "H1*6g8%6g16492@4!pA63m!5g9e6w13A3fr@8143#7%9f1%32"
			Case 605
				puzzleCode = "H1e3&7f8gh695@6ftAj51g2!5fj598A7g13@1583g7f3!4f89"
			Case 606
				puzzleCode = "K7g3e8&8751g9*9tB17#pA2g975B<$6g,51&3!1#95A"
			Case 607
				puzzleCode = "H<Azg64#3j5A149B5963f9!9&17984Bj1A816gj!9zA13"
			Case 608
				puzzleCode = "H7pA4g8143@68A5!51@7go85&5u8%s@7&pA14@821elA589"
			Case 609
				puzzleCode = "H1g8g9fmpf<A1%52@3!m83!1z3g78@8&43A9$58j!8e9&53"
			Case 610
				puzzleCode = "H1g1$3!5816g97A5f98@6go,!8<4&59@3!16A8*h97$9#2e91"
			Case 611
				puzzleCode = "H68e32Am!1573A21*61@tgvA1%o8@1#r1A681g794A7f876"
			Case 612
				puzzleCode = "H68B7g<@97q@9%61Ay89!4#2!?971A8&83@1u8@6guB93"
			Case 613
				puzzleCode = "H9&6*5!tve?A1e94@9e78re6i2$p@4f52A1&6943*3#9#98"
			Case 614
				puzzleCode = "H3g2%7g2$t791@1epAt92*6f2*u817A1%93@69n*2!2f5g96"
			Case 615
				puzzleCode = "H9e1%3g4h6g17A9#68@7&z<&8?7g67@8!59A3%21y&2g5&97"
			Case 616
				puzzleCode = "H4!9%9*8497#86A8&92@3!i87%98<*61@2%51A1$98k*3%3#16"
			Case 617
				puzzleCode = "H2!9*2$7r1%49A7f97@8elh$t65*<@1#pA9*op%5g3%78"
			Case 618
				puzzleCode = "H1%7g4#4g8yi@84&59B8e<A5!96B1#3j@9654f1#6#1%t"
			Case 619
				puzzleCode = "H2e2$4$4g597l@1%59As98%7f8&17t2A7$i@7986!1#1&2$49"
			Case 620
				puzzleCode = "H4$3#3#1*59j1@5!13Ar21f4#5g5p74A5gw@9513%1#7f2$61"
			Case 621
				puzzleCode = "H5f4!2&1752&pA1$79@1%51x#k98&v@3&94A6g7865$1f1*95"
			Case 622
				puzzleCode = "H8%5f6f9t1*57A9*?@3en79en64!78@7e68A6g5213g8%8*86"
			Case 623
				puzzleCode = "H5!1e6!1756#94A1$32@2&k14&,i&78@1$21A5#7143e1*6*j"
			Case 624
				puzzleCode = "H16A83@m4!649A96%l@4#i5f158g17@2!7zA67f1698@rA57"
			Case 625
				puzzleCode = "H13A51$68@uv@9e68Av68#8g1*q6<A5g79@8176@7&9zA59"
			Case 626
				puzzleCode = "H8&6#4f5!85179@4!85A8752&5g9#791tA8gm@8214$4!7!8!17"
			Case 627
				puzzleCode = "H2%5$6f4987#sA6f85@8es14&9v6f<@9e96A9&7589$5*2!16"
			Case 628
				puzzleCode = "H1e1#7f78,&u@6!596@5!7x2g13jg97@71#75@7g3i8#1#5#14"
			Case 629
				puzzleCode = "H1$3g3#7l1%54A9e21@4!6j9fo67%49@7f69A2%4h3e1f9e<"
			Case 630
				puzzleCode = "H1&4#9&2%98m1@3%94A69k*7g1*215rA8%95@7598!6!9*9&82"
			Case 631
				puzzleCode = "H7!3e9$9k6*vA9*16@2e8651gy82gj@2gwA7g8217$8&7!98"
			Case 632
				puzzleCode = "H8g7g3!94tewA1e49@1g6715#l84!81@2!98A8*8w1e9e7f98"
			Case 633
				puzzleCode = "I87A7gl!l4$8g7tA132f32A4!i58Ape1e?9%53gvA9f"
			Case 634
				puzzleCode = "H6$6*8*8173gpA1#u@5f4521&9y8&58@3#tA1&9863%9*8%i"
			Case 635
				puzzleCode = "H2$7f4f5g6to@8&69A9672e4$3%s6<A7&56@57t&8$1g9f21"
			Case 636
				puzzleCode = "HvB5g9x8$hA21x7Ap@96A98@jA5sjA3!9h3*<Bi"
			Case 637
				puzzleCode = "H5#5!9e1%9mt@6g95A1s4e1#2e97<3A5!,@1793f9!3!2g53"
			Case 638
				puzzleCode = "H8g5#1%74l!49A4g15@4#45?*15mf69@3!68A7g?67!2!8g87"
			Case 639
				puzzleCode = "H9!16B5p4f74A75g61@4#<8Al$14@3g8a0855f6?98B9*71"
			Case 640
				puzzleCode = "H8g8&9e5162*87A3!93@5!7<5$?79e69@6g93A8g8714g1*6f85"
			Case 641
				puzzleCode = "H2!7g9*6fhm3@2!61A9t6%8g8&7h94A9e95@z73&6f1#8g21"
			Case 642
				puzzleCode = "H1%8*5f7814g16@7#514A6*tC3!21Au#79@8&54s!6#7!84"
			Case 643
				puzzleCode = "H1%1#2!32he69@8%758@1exmg?76!17@79$79@6!1x5$5&9&45"
			Case 644
				puzzleCode = "H4!6!4fq64#mA1*87@4g9v5#h95*p@2!32A5!62h$6*9e98"
			Case 645
				puzzleCode = "H9f8$3!5179&45@6%j5A2!45C3#78A45!62@9&6z9#5!5#51"
			Case 646
				puzzleCode = "H8&3!1%7k6f98A9f78@9e9<6$6j5$51@6g58A1*j97f8g1f95"
			Case 647
				puzzleCode = "IwA9eo$961*1$1qAz3#74A6!7816A21$5g3i%sf95A1$"
			Case 648
				puzzleCode = "Hn9A2!i68@98A5!p@1&59h&5782&79@8&78A49@<5$<A975"
			Case 649
				puzzleCode = "H759A1$89q@58A6g14@7g85o&4u2!o@2*79A86@l1e21A749"
			' The remainder 649 from i = 649, 2148 or 3647 selects this entry when a0574 is 8. The
			' argument 650 reaches it when a0574 has any other value.
			Case 650
				puzzleCode = "Hh#15Ax7kpB45$92@2e672!613%j@8gm1Bz69573A9e897"
			Case 651
				puzzleCode = "H9*5!2&54?*79A5%79@7#8614#9t1#85@4g14A9fy93e7e1$13"
			Case 652
				puzzleCode = "H2%9e6!6f1,95@6!97A?91&8&5g875<A1#67@vu#5!2$7g98"
			Case 653
				puzzleCode = "H9$1$3#3!68j1@4!13A86,g4e6e5?71A6fw@z76e6f9&7!15"
			Case 654
				puzzleCode = "H2g5&7f1$8l13@<gjB4$13A5!13B4$894@t97#5!1g9$95"
			Case 655
				puzzleCode = "H9*4$5g6<7%hA3f87@1#s96e4962!v@5!pA1$9?1&8*5f32"
			Case 656
				puzzleCode = "H6#8&9e1$91t7@68*13B2%wA2%17B7g956@h54#2!2g9eq"
			Case 657
				puzzleCode = "H9%6*3g5!594n@53#71B8$89A5!62B9*9h@14le2*5*1$98"
			Case 658
				puzzleCode = "H5f6f1%3!9tm@2!76A67,g6!8$54h2A6#79@9213%7g7!7g16"
			Case 659
				puzzleCode = "I78@69@214g32&5$4k89@5fhC1*76@<78&8&ngmp@93@9*"
			Case 660
				puzzleCode = "H6#6g5f8*81597@6g79A1y6#4g4g7u56A1$68@o45!6g1*9#75"
			Case 661
				puzzleCode = "H9#6f3!7!q1z@8gkA6s9!9f9%13n4A1#32@4953f7g1*5gp"
			Case 662
				puzzleCode = "H1&8g3%7f5yi@5g58A8972$7g7!97x3A6!53@6173e5g8&7#<"
			Case 663
				puzzleCode = "J9e<B<7,f8m1$8&974@86A86@79f8g2163g6v5uB6#k@"
			Case 664
				puzzleCode = "I14@32@76g814$8x3g91A7!71A3#vA5gi67f149#569@13@2g"
			Case 665
				puzzleCode = "H3!9f2$1672%71A9*,@9e3<8%79h$13@1$53A5#86ie9$4*v"
			Case 666
				puzzleCode = "K7f9$2%6o3!1&215B96f79A7f861B79&8gqn%6f2!uA"
			Case 667
				puzzleCode = "H3e7e9#9f9h75@2$69A,96*9e6g98s2A1$13@1732g8g7g1&56"
			Case 668
				puzzleCode = "Iv@86@h#894$uw!21A3!13A9f89A2$v72g453#3h@79@8%"
			Case 669
				puzzleCode = "H1%1*2$4g5l17@1$98A7321f3!9e8u57A1%86@5749$7g9&6!95"
			Case 670
				puzzleCode = "H1*2%3!6gy865@8e59A6<9$2$5$3mhA8e87@6851g8#1g4fp"
			Case 671
				puzzleCode = "H1&1$2!3g6f93@764<5B9e58A6f97B9n613@4!5!1#2f9fv"
			Case 672
				puzzleCode = "H2%2!6g51ygnA1$65@3#6y3f14o$<@1$84A9&86jg5*6g21"
			Case 673
				puzzleCode = "H1$4#6*6o1$59A8*94@1#6572!9452!32@7g62A7!n45!8&7g14"
			Case 674
				puzzleCode = "H3!2!2!1e85943@2g96A5687$7g9*5j16A1#85@5m6!6g9f9*n"
			Case 675
				puzzleCode = "J83gmA9157z@85@69@,ne6g1$6np@67@v@1597?A9*849@"
			Case 676
				puzzleCode = "H4!7&8*8m1g59A9f51@2!2i3&7583g49@4$78A8g6892e4#7%59"
			Case 677
				puzzleCode = "H9<A9e7n9@78A3ew@9#6n1%5874&u@4f89A15@r5!?Av3"
			Case 678
				puzzleCode = "H7e9%8%8917$21A7f67@1em89%5843!p@2!96A6!8213*9&7&49"
			Case 679
				puzzleCode = "H6*2%8e1eu5v@3!pAp49e1e1%n649A1&t@5y8&3*6!4!51"
			Case 680
				puzzleCode = "H9e2&3#4!69751@4f85A<ye6#2f81674A3!89@8643*1$9*2$51"
			Case 681
				puzzleCode = "H1f6f4g3%7?h@5*49A7o3e8g9!5<64A9!32@4q2&4f9%8g96"
			Case 682
				puzzleCode = "H5g8*2$6!521z@8&95A1495$9f9*168?A5g98@9n4*4!6!3g72"
			Case 683
				puzzleCode = "H8!1*2!9*586u@3*wA9683#1#7#k174A4!j@4i5#6#9*9ep"
			Case 684
				puzzleCode = "H2$4#4!1&h597@4g97A9782%4!3!579rA8g51@1673%5g3!1#78"
			Case 685
				puzzleCode = "H3e6#2&<67%91A1$13@9e8,5#6k4!v@4#68A2!1x3e6g9f49"
			Case 686
				puzzleCode = "I7g51A795164A9eu682@p@81$162@79@58r*79A649157A5g2&"
			Case 687
				puzzleCode = "H8*7f9$5gl785@tg<B1f96A4$43B9&321@z?e7g1$1#?"
			Case 688
				puzzleCode = "H793A2&85<@49A7<65@79%t9e8we781@85943A93@215g85A216"
			Case 689
				puzzleCode = "I98@?@961f<@7e9*vApx7ex<87A1$3e13@7f98m@95@9&"
			Case 690
				puzzleCode = "H8*7f2!7e56z7@q6714@<89@1%j@q79@8j1u@96ze5$5!9#32"
			Case 691
				puzzleCode = "H61@t2!98!5713Av6B8157g4*6#y982Bj8A921$p&71r@w"
			Case 692
				puzzleCode = "Hr1A6*np@zA7f85@9f4973f83<&l@9*14A86@895%<A895"
			Case 693
				puzzleCode = "H3#8&8g4f721x@4$13A5716g5f4g5xmA1#89@s49&4g2!7f13"
			Case 694
				puzzleCode = "H2!1&1#8543guA8&m@1e7598#tj&91@1e13A2%6v5$5$8$y"
			Case 695
				puzzleCode = "H98A97@659%569A<%43@7f851#j6!<@1#596A89!7u6@89A?"
			Case 696
				puzzleCode = "H3%8&3!ks%l@9f896@5!q87&9816*14@?*89@9*x75g8$1#86"
			Case 697
				puzzleCode = "H5g5g1$1,7&56A9&w@9%xm!5689!64@2%51A9*9q2!6!6*13"
			Case 698
				puzzleCode = "H89$21A75!9q8A94f69@98!84A8*8<@1#179Ak1f3<A7gk1"
			Case 699
				puzzleCode = "H1#9*8&5g,m5@83*vB4f13A9flB6g892@1s9e1f2*8!49"
			' In mode 8, this entry answers i = 699, 2198 and 3697. The argument 700 maps to Case
			' 701 in that mode, and to this entry otherwise.
			Case 700
				puzzleCode = "H49A87@865%95B62$65@1*493#169fp@7g5jB3g67t@jA95"
			Case 701
				puzzleCode = "H3!2%3#9,1e21@2en1A9*69C3!21A<e78@1#7643!4$2!j"
			Case 702
				puzzleCode = "H1e8e2e5g9hs@1#76A3n6g9f1$58m9A2*p@97h$8g5g4!67"
			Case 703
				puzzleCode = "J2%p*8p&92f7g<4B1%179Aof87Bs#6f89#,2*j!51@"
			Case 704
				puzzleCode = "H821A9f61,@56A7gz@1%6?1fn75g69@9&tA97@158#?A796"
			Case 705
				puzzleCode = "H1e9!4$6g57162@6f,A1u4#2g8%561,A5&89@5761g7!1g3#85"
			Case 706
				puzzleCode = "H98Au@3i#2a08493!67@4!7<%894e94@6*983A53#6n1@51A62"
			Case 707
				puzzleCode = "H7#9%8*9$4hk@w$79B1#mA4g,B2%214@r89*5#9$5%14"
			Case 708
				puzzleCode = "H2%6!5!uh*32A7g,@8*54n!9s4!97@5gjA8gr97e2%8g97"
			Case 709
				puzzleCode = "Jq&17An14u@79@97@9815&8*4#14o5@57@16@9r215A8!798@"
			Case 710
				puzzleCode = "H4#1f8ghxg78@5g4oA9*pC1#pA78&75@4#7h6g7g9#p"
			Case 711
				puzzleCode = "H7f2g9&64u*51A1%13@7f6497$1678gy@3g21A2%5s8!1g9&96"
			Case 712
				puzzleCode = "H6!1&5#9fmu1@6!21A84l$1%1#9v32A7e,@9n1*2$8g8g87"
			Case 713
				puzzleCode = "I69@78@783&16#9e9<73@7f79C2!,@6498#5!89*<63@76@8g"
			Case 714
				puzzleCode = "I98@56f1645982*9fj3A678$13A2*,89A49f5&<rz9*t9@4&"
			Case 715
				puzzleCode = "H6!8*4!8&458?@8&uAu78%9&9ep458A7g98@7r1e6f8g7gu"
			Case 716
				puzzleCode = "H9#5g1$8&3#91@3i865B4f87A4#pB8,697@1$1#5g5g5!15"
			Case 717
				puzzleCode = "H5!3#1*89,eu@6gp6A8e64C8*pA64g97@7fo53!9e6f53"
			Case 718
				puzzleCode = "I92@w@9p#u!4#5o86@1%58C9$59@t21e4!<$8s9@17@2$"
			Case 719
				puzzleCode = "H71$17A856y93B96fi@2!916f132g95@3%432B61794?A4f5p"
			Case 720
				puzzleCode = "H6!2%7&9$s581@6*89A<86g3!3g75h9A3!,@6214f2$9!2*51"
			Case 721
				puzzleCode = "H4!4f5g94p*hA9$j@1$j13g9z5$86@6g69A4!95?!1e5#89"
			Case 722
				puzzleCode = "H9%9&6*51wf91A9f51@4$7168eu54f79@8g51A1#79n&6*9&71"
			Case 723
				puzzleCode = "H9f9#2f4!69817@2%71A7p5&4!1&45n3A5g<@i83e1#4f8*p"
			Case 724
				puzzleCode = "H9e8%9*5!652h@6f81A9y8$1e7$<,9A8g58@4957&2%2e4!59"
			Case 725
				puzzleCode = "H3#2$7f9&p4o@76!79B8g86A7g89B8*521@r15g9%2%8*21"
			Case 726
				puzzleCode = "H7f9*7!9%78i3@9e98A1s6%2%3*854a0851g97@5167f8&9e3&32"
			Case 727
				puzzleCode = "H17#59Aofs21Au!89@91#79A6*716@9f689A876!897A8$r1"
			Case 728
				puzzleCode = "H32A72!x*i43A1qBu84&4f1&684oBi8A7i#65f9nA21"
			Case 729
				puzzleCode = "H1e9*3%3o6!51A3!l@8g49sf7,2&89@6g13A7f78?!6%9ew"
			Case 730
				puzzleCode = "H8%7&4g7f586<@3!79A95l%3!6g15t4A3#<@9517&6!7g5f94"
			Case 731
				puzzleCode = "Hy9@78@16,7598Awg21@7f813#516%m@9f678A821594s@62@3<"
			Case 732
				puzzleCode = "H5$4*8%9162$79A9f62@4$68o*2179$15@5g98A1#7i8&4g6%32"
			Case 733
				puzzleCode = "H9&1&2&3j8g87A3g97@3!7q1%k,*t@6!jA9f2i8$6#1&92"
			Case 734
				puzzleCode = "H1g6$3g2%71,5@8*51A93<%8&8*58493A1$21@9871e5*7g8g68"
			Case 735
				puzzleCode = "H62A68@975%498At*15@9&9x*982es@3!967A87gq16@?A32"
			Case 736
				puzzleCode = "H9e1e3e,65g91@1*7tA6g89C3!84A45g21@5g4s2&7f2%68"
			Case 737
				puzzleCode = "I79A2!51%798#8gr8A743!15A8g6792A17#6g492!s!15A1#"
			Case 738
				puzzleCode = "H6g4#1e8e17,6@7f<A1x7$5!2fn793A2!43@k93!2g3#8*17"
			Case 739
				puzzleCode = "H5f3#5!m61e96A8&51@9#59n%7<8$79@3!68A9*68w!3%2%43"
			Case 740
				puzzleCode = "H8!8&9e9685#,A6g21@2!6497eh92$89@3!67A3#6987#6e1f96"
			Case 741
				puzzleCode = "H9#9$5!7f4l97@4$69A16kg8g2!4<tA5f81@l43g7f1$1#95"
			Case 742
				puzzleCode = "H4!3g2$2&<4u@4g51A7t2!6g8*r8yA6%68@5971f7f9*7&51"
			Case 743
				puzzleCode = "H2$4#1$5978!62@7!874A6e49C6f13A<*t@1#14l*5%9$96"
			Case 744
				puzzleCode = "H7nA9$94t@81A167w@98e951&8w!857@94t7A97@6of75A687"
			Case 745
				puzzleCode = "H1e2e7g4gt452@6fpAs92!4#1$5v73A7!49@97z#8!2!4*15"
			Case 746
				puzzleCode = "H1$9f8g5!k9p@68e61B9f72A1$85B9e9t@5s6%7&4#2$95"
			Case 747
				puzzleCode = "H2!9#4f9f8si@2$13A93<f1#6*14l3A6g15@89y$2g9*3!86"
			Case 748
				puzzleCode = "I79@89@865*<g9$i587@8g86C4g96@16q*8&z*vt@98@2g"
			' Tracing a0222(2247) with a0574 = 8: 2247 Mod 1499 = 748, and adding 1 gives 749, so
			' this block assigns its string and the function returns it. The same call with a0574
			' = 0 skips the remap, finds no Case 2247, and returns Nothing.
			Case 749
				puzzleCode = "H4g6*5f1&83o7@7!16A85?%9*9$86952A8&67@1x2f8*8g1g21"
			' This entry sits at the middle of the list. In mode 8 the stops i = 0 to 748 cover
			' Cases 1 to 749, and i = 749 (or 2248) brings the walk here. Outside mode 8, i = 750
			' matches.
			Case 750
				puzzleCode = "I69A3#15%k6%5gq7Ay2!86A8e7496A68e7g173#k$49A3#"
			Case 751
				puzzleCode = "H9e4g4!4$1z97@6f56A69y$4g5f<8rA1$<@94lf9f7!2e14"
			Case 752
				puzzleCode = "H8%3#7f798543lA5&597@u1@3!59@9h@67f?Ap6n74g1#3*58"
			Case 753
				puzzleCode = "J9%q2@xk93!5$597A894!89A7!3215A98*4g4?1576@21f89@"
			Case 754
				puzzleCode = "H1&9f9#2%49681@8&79A3o5!9f8gx732A7g<@n61$1#9*2%53"
			Case 755
				puzzleCode = "IvA9f96e786$7g697A152f97A7g8o4A71#1#9h*98e72A6e"
			Case 756
				puzzleCode = "H4!6f8&9eu874@78erB5#13A3*87B5g9j@97h&3g5!9#j"
			Case 757
				puzzleCode = "H5!1e4e3#594p@4#pA9s6%4!5g17894A2g53@n15&5!5g8g76"
			Case 758
				puzzleCode = "H2$7f8*5!16958@5!?A56sg1f4fm156A1$78@7?9f9e8g1g79"
			Case 759
				puzzleCode = "H4g1g1$1578&79A9%94@4#5682*h73g59@6f?A8*2145g4e1$13"
			Case 760
				puzzleCode = "H1&2%8%s2i8xA6g53@z5$o%21$5678@7gvA62159z*9$9&79"
			Case 761
				puzzleCode = "H3#7g8%yq#53A9&71@1e8r9!3j1f62@7g59A3g8167g5!5*65"
			Case 762
				puzzleCode = "H98@87A<f7645@951&79A9$98A7%14A3e1589@i8e3kA62@86"
			Case 763
				puzzleCode = "H9%4!8#6!k671@8gpAm68g9e4gj3hA5%l@x91#3!9f9fk"
			Case 764
				puzzleCode = "H2e8*1*3!2!49@3i876A7g92C2$15A?9156@2!8*4g1*4#98"
			Case 765
				puzzleCode = "H8*7f1*75v$69@1#613A2$jC8g79A61#86@9f8w1e6*6g89"
			Case 766
				puzzleCode = "H7!3g1$8*5r79@4*59A5897!6*1#1z79A1#69@9164#1#8#6!81"
			Case 767
				puzzleCode = "H1#8e2$6<7g79@4!865@2$7z6ghl$w@56g21@1&j63*4g8g95"
			Case 768
				puzzleCode = "H4g9e8&14m&<A3#57@8&8916e7984#92@4!15A5!l89e6f4$87"
			Case 769
				puzzleCode = "H1&8&1e2$6i78@1fnA17le7!9em156A8g68@9k8%9*3%4#14"
			Case 770
				puzzleCode = "H8*6g7!5g7,52@1e71Alh%2!1f16n4A4#13@5<3f7g1%7g13"
			Case 771
				puzzleCode = "I79@49@v7$tg2f651s@9%95C7g87@7816e9f91#x87@93@2$"
			Case 772
				puzzleCode = "H17A?@3i5687Ati7A98@851g5n9@97Ar8<A1679,8@59Au"
			Case 773
				puzzleCode = "H78B5f14@l97@968qB78e32A1e497B?1x@1,5@4glB15"
			Case 774
				puzzleCode = "H2%1g5#68k*vA9f69@3!r87%98,e69@7!vA1$59j!5#2*94"
			Case 775
				puzzleCode = "H2&1%2g3%n1y@7!13A65w$4*8g67159A2$21@<67e2%3!4#89"
			Case 776
				puzzleCode = "I32@u@8o*h#5!6h75@8g97C7g59@61z#1#13#6n9@78@1&"
			Case 777
				puzzleCode = "I96@53#83<594&5!897A781g?A7$9x8Aof9*lyq8gh9@1e"
			Case 778
				puzzleCode = "H6f1*9&2$zq9@1evA86se8g9#8s<A1$97@3k1*3!1$9&o"
			Case 779
				puzzleCode = "H8&3#8e6?9!32A5!17@9e5?4&64n*98@8g68A5!v69#2$1$51"
			Case 780
				puzzleCode = "H3g6!9#lhepA2*14@6f,k*j15g78@1#14A1&5u1#2$9fp"
			Case 781
				puzzleCode = "H4!5f1%9e796k@2!yA56o*3!1*?945A1$79@14le5&6g1f78"
			Case 782
				puzzleCode = "H9f7&8&xtg78A2e<@1%9586%3i2&32@9e89A1e7h9&3#9%89"
			Case 783
				puzzleCode = "H58*57A17#68oA94f68@63!13A3!985@7gq2A872g794A1%s1"
			Case 784
				puzzleCode = "H2&1%4#u17f93A2%98@7gj61*8u6#79@1$75A8&3i2&6#1&<"
			Case 785
				puzzleCode = "H13A95@2i$876A71#k@1$y1#896*86@9*3oAwe1q7@pA98"
			Case 786
				puzzleCode = "H5g7f2&8*59?1@2g56A?65%3g3!4?75A9fz@h62%1&2*1$o"
			Case 787
				puzzleCode = "H1*6!4f4g8r57@52%98B5*57A7f68B8g514@7,6g3!6g5%k"
			Case 788
				puzzleCode = "H2%4g1%9f<6u@3!15A59wf9f9&9s65A9%91@4t7g3!2!8e?"
			Case 789
				puzzleCode = "H1e2g2%4g16832@4epA7n4!4g9f98756A2$89@p58%8*1#6!p"
			Case 790
				puzzleCode = "H1e3e5#7&j591@1&93A5792&2g1$s458A3!61@i54#9f5%9$75"
			Case 791
				puzzleCode = "H1e2!5g3%9$14@,65oB9*98A6f86B4587i@9$2%3!6#9e89"
			Case 792
				puzzleCode = "H8g4!1#9451#81A8&17@8eq49f97h&s@3%79A5&7169e9f9$79"
			Case 793
				puzzleCode = "H9$5f1e8gj158@7$jAl13*7g1%154tA7g98@52h$2!9$6g93"
			Case 794
				puzzleCode = "H92*76A81#9817A63#76@68*32A3g785@8%432A9lf4uA1$<8"
			Case 795
				puzzleCode = "J2!89$h5%h#4gu7B4#532Ap%97B58&9*h$9xesg51@"
			Case 796
				puzzleCode = "H3#1e1f2ev7r@3g75A5174#4#9*h957A1e51@z32e7&1&9&21"
			Case 797
				puzzleCode = "Iv@61@58&497$i54#jA9*lA3f97A8g6z2*7lg614@14@9f"
			Case 798
				puzzleCode = "H2e8g9f3gx8i@8g76A1s4e9#8%93m1A1e51@6157#5!2$6e87"
			Case 799
				puzzleCode = "HjA89$16@89w@1e13A8791e2!9$rv7A1%u@58l@6g974Aq"
			' The inputs 799, 2298 and 3797 leave a remainder of 799 and return this string when
			' a0574 is 8. The argument 800 returns it only when a0574 is something else.
			Case 800
				puzzleCode = "H2i@79@158u672A62!21@5%7?%682g68@9%8a0848k6,79@p@<5"
			Case 801
				puzzleCode = "H3g6f3#l51*98A1#98@9*5s6g6o8%45@9&hA6f7o8%8%5f69"
			Case 802
				puzzleCode = "H7!1%6!6fy5?@5g61A16,e7e4g<7uA1#96@i?f1#9*7&89"
			Case 803
				puzzleCode = "H2$4!8&8g8r<@85*yB3&89A1%79B4#213@4567g7g2$8&15"
			Case 804
				puzzleCode = "H6*5g4#15n*61A1&21@1$o73fop*79@2%,A7!7i8%6*5#97"
			Case 805
				puzzleCode = "H6f3!8*95,f49A1#75@9&9781$8156%21@2!68A1*7r1%2%8g69"
			Case 806
				puzzleCode = "H9e6!5#3#79213@8gjA49t&3g3&4q72A9&j@7l1e8&9%9f97"
			Case 807
				puzzleCode = "H975A7!69m@<A4$86@7#8l4g89r%j@8g83A45@321g97A578"
			Case 808
				puzzleCode = "H8g9*7!7&7u82@3!17Az61#9f9*497lA7g86@rn*8*1g5g59"
			Case 809
				puzzleCode = "H8g9%6f4563#15A5#87@9*x75g,97f98@8%59A8gm84g5#1$n"
			Case 810
				puzzleCode = "K1e9f1&y13e9f982B54#95A7#7wBif6gi87e1#7erA"
			Case 811
				puzzleCode = "H86A79$75@7q1@8e61A5913#2*9!51,8A9#97@5z6@8*1qAp"
			Case 812
				puzzleCode = "H9$3#5!5!y683@4f<A7893%2*9e75843A2!69@hwg1$5g6f52"
			Case 813
				puzzleCode = "H4g4!5gk16*13A2$u@8!7892!9j1$,@6g79A1%62i$3e5!51"
			Case 814
				puzzleCode = "H7#2$2%6158g68A1$58@3&1695f1456g92@3gpA4#pwe9*4#32"
			Case 815
				puzzleCode = "HiA?@q6#152A97$61@8*i7f891%68@9%o8A62$6q1@61A95"
			Case 816
				puzzleCode = "J1#659@6o8,*2!765A156f16A2!8m9Ao!1%91,682@82g49@"
			Case 817
				puzzleCode = "H9%1e8%61z#pA2gw@9fz17g,97&58@3!98A9&9763%7g7e<"
			Case 818
				puzzleCode = "H2$9*1#5174$49@4&h2@7g1y5$nre61@71#93@3#y89&1&5f78"
			Case 819
				puzzleCode = "H5g4!9$8*ix2@6*79A8596#3#4$95,1A1e95@2153*6!4$7g96"
			Case 820
				puzzleCode = "H7g7&1e<78g89A1&49@6*97<$9321e79@9%32A1e58i&2&8&71"
			Case 821
				puzzleCode = "H32A67@9,6821A4n91A98@5y&85<@<Aoy8A5to67@98A92"
			Case 822
				puzzleCode = "K2!9&3e9786!9!5?B92!43A4!y9B89!5!6897$6$9%58A"
			Case 823
				puzzleCode = "J2$93fr7!71#2!621B2$587A76fvBif5gu*632*h#51@"
			Case 824
				puzzleCode = "H8%1e1&7g6p59@2ewA2i8*2!4$9?14A9%79@8m3!7g9f5#q"
			Case 825
				puzzleCode = "H1#8g6g3%yh2@1%62A9521%9f8*73<6A9%r@3l8!4!5!9e89"
			Case 826
				puzzleCode = "H8*1*1&4g613o@4f61Ah79e1#3#1z79A2%79@9753&4g5!5g87"
			Case 827
				puzzleCode = "I21@pe643hkg8g965A7rf86A1%6132A<g9*159z67$2h@9f"
			Case 828
				puzzleCode = "H7f9e9*9*72h3@3!95Ao51%5*9e7izA1$86@h62$1$2&8gj"
			Case 829
				puzzleCode = "H9&9f2!1$67493@94?17@14n@3ft@5,2@1t976@85i*1f6#2%85"
			Case 830
				puzzleCode = "H9$6*1*4k3g59A2!83@6gv79$13m%61@5!,A9%78jg4!1&16"
			Case 831
				puzzleCode = "H3%1#2e<54g67A3#53@7f5698#y86#98@6e95A8e9732f1$6e<"
			Case 832
				puzzleCode = "H7g6f7g1798e14A2e98@9e49re6q9*92@4&kA3!t92*4g2$i"
			Case 833
				puzzleCode = "J5gv6@916573#9$8a084852!87A8*7?1A13%9f758or@32%62@"
			Case 834
				puzzleCode = "H87A17@654f498Aof69@6f9v#721e85@1$o3A98&7i8@<A79"
			Case 835
				puzzleCode = "H7g9#2$6q8*98A1e58@8&s21fqj&u@1e98A2%7169e1$8%p"
			Case 836
				puzzleCode = "H1e2%1&6f578w@2$95A2i5$2!1%16492A1f13@73of7#9f7g89"
			Case 837
				puzzleCode = "H2e9f7!4g64t7@4#51An14$1f6!596sA8$76@6?1g2!8e8&93"
			Case 838
				puzzleCode = "H9e1$8!3#mi3@6!93A98x#9f6*75143A2!p@7213&2!9$4g58"
			Case 839
				puzzleCode = "H6f7&5!9$893m@1$71A9521%8&4#4q78A9f32@5j9!4!3!6#98"
			Case 840
				puzzleCode = "H15A17$59@h69@4g79A9682e8g6*685sA6!96@6145@7f8oA59"
			Case 841
				puzzleCode = "H2*8*7f4!16q4@32&14B1#98A4g17B2%n9@9786%8g5!9*15"
			Case 842
				puzzleCode = "H9#2$4$5x7!71A1e49@3&8793#14oe61@9ekA1$8i7%9*9&61"
			Case 843
				puzzleCode = "H2$2%2e3gy981@4#68A9675$5f4f9<,A3#16@o54!4!1f7#l"
			Case 844
				puzzleCode = "H1*4f6!4$l894@8*a0852917#8&1&578a0853g75@6543#3f9$4!w"
			Case 845
				puzzleCode = "H3e4f7!1%16582@1$vA8o6$1$9*v7kA6g14@4i3e5!9*8*95"
			Case 846
				puzzleCode = "I14@217@5g96tA596Bn74!7g1*63<5B7kA9pf89@894@2f"
			Case 847
				puzzleCode = "H2$2&9f5863*w@9eu8A4!92C9e79A32!p@9%9n4*8!8!21"
			Case 848
				puzzleCode = "H3%2e5!2&si2@3!62A3l4f3!9ej573A2!98@91q#1$4$9!j"
			Case 849
				puzzleCode = "I32A1#82!593f5!z7A784&vA5!1689A?%5!i5#16#?A5g"
			' In mode 8 this entry is reached from i = 849, 2348 and 3847, where 2348 - 1499 and
			' 3847 - 2998 both give 849. For any other a0574 the match is i = 850.
			Case 850
				puzzleCode = "H5g7f5!8*17l5@68e98B2$79A7&vB1%?4@?15g1$9&1f21"
			Case 851
				puzzleCode = "H1*5g2!3!81695@4g87Ax72e2f2$865a0855$96@1s6#3!5#9e73"
			Case 852
				puzzleCode = "H865A3&98,@69A2!51@1%86u#m13%21@2%58A96@215fpA217"
			Case 853
				puzzleCode = "I17@62@ng813%<49e79A2!14A1f63A6e8721$983ez9@95@8g"
			Case 854
				puzzleCode = "H1%9&1%6f3m89@6#98A73h%4!9*y8<A3e95@8217$7g9$9fn"
			Case 855
				puzzleCode = "H9!9f9!8gmh3@8!67A4?1g2$8*81y9A2%79@5j3*8*1$5gp"
			Case 856
				puzzleCode = "H2$6#2gq78&87A6gl@9esif89,e45@8!86A6#3k8%8&2g78"
			Case 857
				puzzleCode = "H2$8%3e6!564h@2!51A5798#6$8g6t94A9%65@2159*7g4$2!x"
			Case 858
				puzzleCode = "H9$8g3f2!n9x@9e21A74t&2!1eq176A8&59@6954#5!1%9*64"
			Case 859
				puzzleCode = "H1f7!1e3%84567@5foA8913*2g6$k,8A9%89@u86%6$2*5&89"
			Case 860
				puzzleCode = "Iv@?@562%87#1$n791@1f79C3!14@n93!3#49*z21@14@7!"
			Case 861
				puzzleCode = "H8*1&9!4#oz6@8gwA6,7e4f2!586sA9&<@5<8&1$9f3!98"
			Case 862
				puzzleCode = "H5!1%3e95lf21A6fh@8&5<7%6k9$<@8&85A9*j16$5g1e59"
			Case 863
				puzzleCode = "H4g5#4fk49!97A2$58@2$8217g1694fn@8e15A8gl98%2%1$93"
			Case 864
				puzzleCode = "H5g9e3#?81*91@4g1r@6#6z7ev59$v@67f78@7e1u2&9f5!51"
			Case 865
				puzzleCode = "H9#9%6!8&8o73@u&14B7!tA1%jB4f857@8l9%9&1e5!t"
			Case 866
				puzzleCode = "H9nA5$6<7@<A1e<@1#tm!tv#45@5!wA86@976f61A<7"
			Case 867
				puzzleCode = "H5g2e6g9t7!98A9e43@5#43k&1x3*71@5gvA8glpg4!4f?"
			Case 868
				puzzleCode = "H9&9*1e4#78r9@75f79B3!98A9#81B4g9n@8579&9%9*2!32"
			Case 869
				puzzleCode = "H8u@i@7n&3kB1*vA1r45Ar498A3#52B97$56?@v@8u"
			Case 870
				puzzleCode = "H3!4$3gm96e?A7fk@8gnu*6q9%15@1#71A8&76ue7#9e79"
			Case 871
				puzzleCode = "H7&5f6%9n3&72A4g85@5#6?1g6154*97@9f17A9f75o&1$9&p"
			Case 872
				puzzleCode = "H8*9e9!9fv682@3!79A3k9%6g1g6nvA2!97@17w$5!4g7g97"
			Case 873
				puzzleCode = "H1e2e9#5fu674@6g61Av76#9e7g815wA9*13@9172$6g8e9&13"
			Case 874
				puzzleCode = "H9*3g6g7&4mq@9&51A5492&7g1$17t2A9*<@z53#5!1e8!93"
			Case 875
				puzzleCode = "H78A89%84@u68@5*?A4i2e7f2$7<93A1$86@97z@3!893A85"
			Case 876
				puzzleCode = "H6f5g5#7691epA1%84@1&8y6$7983#n@5%16A8*nx!1$7&98"
			Case 877
				puzzleCode = "H6g4g1%8u1&79@2e3<A1%76C6g59A67e87@9$8u4e8!7&p"
			Case 878
				puzzleCode = "H1f8*4$s82!91A7!97@9ez15#6j7!p@7g49A2%4982*3g8*<"
			Case 879
				puzzleCode = "H4g4f2eh62*69A9*i@5!97pfhr#u@4#<A3#6814#1e2$89"
			Case 880
				puzzleCode = "H3%1e3#9ev3o@8g67A1789$8&8&j5a0853!97@6,7g6!2!5f95"
			Case 881
				puzzleCode = "H1&3%2gu82*58A9%14@9#85o%8321*h@6!69A8%8j1e9e9!86"
			Case 882
				puzzleCode = "H1e9e9%5$8kv@6#49A58pg8g9*57896A1$94@ro!1&1#2$79"
			Case 883
				puzzleCode = "H2e2e7fsn!21A1&51@9$t96%1789#p@1g61A3#6721e1&9ev"
			Case 884
				puzzleCode = "H1%7!9%z59$61A1%p@8*5498$94re71@8!76A5!2h9$2g1&89"
			Case 885
				puzzleCode = "H6*9e8!1692$93A7&21@5#8792$1584#p@1#uA5go63!2%5f92"
			Case 886
				puzzleCode = "H3g7&8*2!9yr@6f14Ay65g9e9f7lpA4!92@2173&4g4$4g15"
			Case 887
				puzzleCode = "H8&2!2&7!8xs@2$79A7813#6$9$x592A7e98@1782$1#6g7!71"
			Case 888
				puzzleCode = "H4!6g4#?75%89A1$86@2$h72$1x7#97@9f51A5!r21g9e1g57"
			Case 889
				puzzleCode = "H69B3#1e6859!?5897B89@98Aw@15Bz967en16%6fuB49"
			Case 890
				puzzleCode = "H9e1%5g7&?4h@8$mA17je6$4$179kA7#78@9163#5g8%8g78"
			Case 891
				puzzleCode = "IuA16@1#4<g1#6?A573g52A6em69An!5!l4g13@pA2%"
			Case 892
				puzzleCode = "I79A1&95f215g8&689A<9$71A1en49Awe3!x7f65f<A9*"
			Case 893
				puzzleCode = "H9f4#9#1e13m5@6f93A7491f9f8*91657A9%<@7985!3g9e2$<"
			Case 894
				puzzleCode = "I15A7gufu1#5f956Am8&79A3#q89A98!6#517&71$95A9*"
			Case 895
				puzzleCode = "H715@69@85973216Az*68@8*9k*896!68@3!j5A9zp752@79@875"
			Case 896
				puzzleCode = "H4!7f2e9%i8s@8g16A9n7&1f5*65m9A2!u@4975&6g1f3!58"
			Case 897
				puzzleCode = "H6f2&3!9%h497@5!pAit*8g4$54967A8g74@9571f1f6f7eo"
			Case 898
				puzzleCode = "H2g1*2f1$3mi@5gzA4<6f7%7#917?A9*95@7k8g1&6!1&69"
			Case 899
				puzzleCode = "H7f9$6#6984#13A4!14@5#o45!96k*,@7!89A9e8y2g2!3!<"
			' In mode 8, i = 899, 2398 and 3897 reach this entry. The arguments 900 and 2399 both
			' go to Case 901 there, since 2399 - 1499 = 900.
			Case 900
				puzzleCode = "H2!1&8g3e3j57@xgpB2%89A4!96B9f891@?54&8e1f2%21"
			Case 901
				puzzleCode = "H6*4!3!9178$85A9e51@9*6794f74<f59@9#52A7f92h*5#5!49"
			Case 902
				puzzleCode = "H1&9f6%7152&<@2!h2A5goC4g51A72e32@4g<63*1%8g58"
			Case 903
				puzzleCode = "H89A96@y8e713Au*52@4#h9&921&h@3!145A83#8943@91A21"
			Case 904
				puzzleCode = "H6f84B87lepAu*85@1%9mA87g86@1$591A3#ry1B7f97"
			Case 905
				puzzleCode = "H7g8*1$9%45732@1$81A6784!5$4f59674A4#<@4913f1#2!6*98"
			Case 906
				puzzleCode = "J9%<8@r5174g8g6?A9k!jA1$8692A71#3!56zu7@13#y@"
			Case 907
				puzzleCode = "H5#1e8*7g,859@4#69A9s5f7g2!7uzA7g16@mzg9%4!1ep"
			Case 908
				puzzleCode = "H8g1%1$j95!95A3%x@7f9<7$97?f89@3!kA2g1r5*1#3%21"
			Case 909
				puzzleCode = "H5#1*1%9ev673@9f59A5173&8g2$5?64A4#14@7n4g2*8!7f98"
			Case 910
				puzzleCode = "H94A13@5mv68Aik4A79@4?e56t@89Ai?7A8l,i@95A?"
			Case 911
				puzzleCode = "H1%3#6g7k4&tA7gw@1#5214gs21g14@8g32A7et<*9&1*59"
			Case 912
				puzzleCode = "H3lA6$9h6@89A5!p@9%7q4!56wg97@9*wA13@789e78Aq2"
			Case 913
				puzzleCode = "H5g9f1%9%1,59@1%79A98l%9&7&ul1A7f15@6851g2!8g2$82"
			Case 914
				puzzleCode = "H3#9$9!9&6<83@1e93A1593%2!5*8m94A7%83@9321%1f4#5g59"
			Case 915
				puzzleCode = "K1%3!9e67wg7%792B71#<A9#983B45#1g1u6f8*7f97A"
			Case 916
				puzzleCode = "H2a0849g1572@tA3!15@3!81w$8956*91@7g21A,@574ghA321"
			Case 917
				puzzleCode = "H89%71An!9z3A62f21@n$89A7g875@2g694Ah7g5jA2!6<"
			Case 918
				puzzleCode = "H8&5!3!7o1$96A4#57@9e8v6#6894e86@4&71A1$?ye2!1g97"
			Case 919
				puzzleCode = "J6gn@h3e14@4958!p@6!s2e4<&91@8$9p52@4g9873@2%86@"
			Case 920
				puzzleCode = "H2$9%4!5!63h2@8*mAs16e1e1#xh2A1#y@9j7f9%4$1gw"
			Case 921
				puzzleCode = "Hi&17At56o4B81g79@8*4uf9?!86@7&497B98k6yA9f568"
			Case 922
				puzzleCode = "I86@98@17$9j!o73f<A9f13A3%97A8em61%961f859@95@9&"
			Case 923
				puzzleCode = "H16$59A59781rB16$78@1%w1g596%92@9*621B8k4p6A4!z9"
			Case 924
				puzzleCode = "I94A1#s!9qf1%l1A452f96A8&6432A79e7f871&74g98A9f"
			Case 925
				puzzleCode = "H2e1e9*4g69581@85*17B4#vA6*32B1&891@7893!4g9#1#k"
			Case 926
				puzzleCode = "I21A9fi$l4$4!8uA589#<A6*8793A32!3#578%64e98A2!"
			Case 927
				puzzleCode = "H6!4g6g9651$93@8g6yA9&79C1$78A78%52@7!l13*9#7f16"
			Case 928
				puzzleCode = "I14A3euf869!1#214A786$pA3!6n9A81#5!m9$13#a0852#"
			Case 929
				puzzleCode = "I?@94@864ep#6g7p64@7f<C6g79@17n$2%u*2h3@15@7&"
			Case 930
				puzzleCode = "I17A8e<f5r!4e784A598$85A3*8921A59&7g8o&16#91A2%"
			Case 931
				puzzleCode = "H5!2$2$8&sv5@9!62A1584#4e5f81r2A8e21@79<$9f9f1ej"
			Case 932
				puzzleCode = "Hn9A9$r89@vA2fw@7g21qgylf15@8!sA15@n1$32A956"
			Case 933
				puzzleCode = "H6*9f2g8$ky6@x!p@7914e3#9ft765@6f794@5o4!9f4!9&59"
			Case 934
				puzzleCode = "I68@i@o*1q&1495$79A1#43A8&13A2$4t5#156$713@98@9f"
			Case 935
				puzzleCode = "H7f9e9*5gt4k@7gpA8176g9*9e2i73A3!78@6914#6g1%9et"
			Case 936
				puzzleCode = "H89A15@y5g9tAx!97@3!591&7l!32@9*578A81%94<@61A,"
			Case 937
				puzzleCode = "H1&1e9$6g79x2@2!71A6845!2!1%np6A3&45@1589&9e2$7!v"
			Case 938
				puzzleCode = "H9%8%2e8&584p@1$21A58i*5%3#o173A3el@7<4&3!9e8g82"
			Case 939
				puzzleCode = "H6g2e6!1*68u2@2&a0847z3&9%1e8o73A1&z@69me2e1f4#13"
			Case 940
				puzzleCode = "H4f4#9#2eo871@6g16A9t4*3!6g76i5A9!52@o85*8*1e2!59"
			Case 941
				puzzleCode = "H8g9e1$4m1f96A8&97@5!8965%9p5#85@9#69A1#8321e9*9fp"
			Case 942
				puzzleCode = "J3#2i@u6z5*1et9Ao6!79A2%9168A89&5g95?7z@51$51@"
			Case 943
				puzzleCode = "H8&5g9#7!n973@7!54A6k4!4f2$849sA8#v@7u5&5!9f7g87"
			Case 944
				puzzleCode = "H6*7#3g8956!86A7g96@4!4t9e9713#51@8ghA7gm61$9e6gj"
			Case 945
				puzzleCode = "H9$2%9e7!65874@8*<A5694*9*1%?5zA2&98@t17#5!1e1e69"
			Case 946
				puzzleCode = "H1$2!9!3g7o83@7g96A1y8&2$2f63j1A4!v@ti*9$2g4gp"
			Case 947
				puzzleCode = "H1e2%5!z13e<A2e68@7f97?!9z7e?@2*68A4!i78%2e3%69"
			Case 948
				puzzleCode = "Hm3A8g4957@pA1%p@6f3<7&,52*92@7!21A15@673f59A217"
			Case 949
				puzzleCode = "H8&9f9%9*59178@2!43A8965#7!7el7,A8*<@5u6f1g1#8g68"
			' The remainder 949, from i = 949, 2448 or 3947, selects this entry when a0574 is 8.
			' With any other a0574, 950 is the only argument that matches.
			Case 950
				puzzleCode = "H2%2e7e5&1qo@9fzA9153#7g5#794rA9fp@7164#8g8#5f21"
			Case 951
				puzzleCode = "Im@91@5,&15$9&m849@4*95C9*69@9751f8*v&14o@w@9e"
			Case 952
				puzzleCode = "H2f4!2g16t#zA1$86@6*5w1g93<f86@2$21A3!87ue1e5g61"
			Case 953
				puzzleCode = "Iu@68@495&89&1&85w1@7!89C2%13@7q1%9*91$91w@87@5f"
			Case 954
				puzzleCode = "I62@87@yf953*h97$49A1e52A5$97A1#7862g564g974@w@2!"
			Case 955
				puzzleCode = "H8#7f9*1$567p@1%21A9816e3g5*8i57A7e67@9h7&4f7&1g17"
			Case 956
				puzzleCode = "H3%4$7&8gto1@2%51A5694*5%1e1x89A1$79@6h7#6!8g6!?"
			Case 957
				puzzleCode = "I96@?@3m%17#1e5r97@1*98C2!p@7?6%6f91fk89@69@7g"
			Case 958
				puzzleCode = "HxguA21f1592Ap*81@96fjA1%132@8*6uA681#162A5$874"
			Case 959
				puzzleCode = "H2e6f2!3!u674@8$21A8795!9*7g164nA4#p@i83*5!2e9eq"
			Case 960
				puzzleCode = "H9f3!6fu84euA5!89@4g9j5!<95%85@5$<A7!s89#9$1$63"
			Case 961
				puzzleCode = "H5#8*4$6t7e51A5#h@9*to*56i#?@8e69A2!9781e4g2!u"
			Case 962
				puzzleCode = "J1&892@63n97!1$143A583%?A9ey59A17#1f7849p6@95&86@"
			Case 963
				puzzleCode = "H4g1%2!1em695@3f32Az91&6g2&49h7A1$69@84qg3!9#8*59"
			Case 964
				puzzleCode = "I95A7g96*5v&1*793Ak8g97A2!7895Atg5!r2e96*21A2$"
			Case 965
				puzzleCode = "H9%8*9*6!7,16@6g21A32if1#9e214uA2ek@l58!8%1g7gv"
			Case 966
				puzzleCode = "H9e9&4g8695!13A5!u@1%8917&2i4e51@6!kA9$7813#7f9%13"
			Case 967
				puzzleCode = "J7!32&3ofj!1$9nB8g162Av#13Bp*1#98#9y$87&v@"
			Case 968
				puzzleCode = "H1%6f9&7i2$21A3!97@9f9m4f5783g16@1#59A8g1s8#9&5!51"
			Case 969
				puzzleCode = "J5!68*s8&if1&n3B2!621A97e97B91%2%95ft4g87%j@"
			Case 970
				puzzleCode = "H8*9!2$7!4n59@2!97A6892$5g8g8y<A6!97@9n3e2$5$4g62"
			Case 971
				puzzleCode = "H3#4g2$9,7e61A9f15@7g9y8$9581*96@6goA1*5689#4#8!71"
			Case 972
				puzzleCode = "H1e6#8&5g14o3@w$17B6f43A4f58B2$865@m15g6g3!4*84"
			Case 973
				puzzleCode = "HpA21@953f974A96%32@7fm6!<5*j@2%o1A95$7584@<A69"
			Case 974
				puzzleCode = "Ij@52@71$i8e9673%97A1#15A6e,A3%4n9$179&689@87@3#"
			Case 975
				puzzleCode = "H5g1e6g9z3&57A6*21@9f5j8!u62f94@1*94A9e9s8!8*8*95"
			Case 976
				puzzleCode = "Hu*14Ah#5r1A69%89@49*59A7e8<@4!o6A?7!986A8&8<"
			Case 977
				puzzleCode = "H8e8%9&7<3&tA5!67@2$o85&1x5#v@5g52A2*x<g3!2!p"
			Case 978
				puzzleCode = "H8e9%5*7f61u2@7!62A76jf7!9%o163A9f21@l71$2&8g5!p"
			Case 979
				puzzleCode = "J3g217@45l93f9*498A659*79A9&jhA,&8gi5js@58*51@"
			Case 980
				puzzleCode = "H2e2%1f3g794l@8e13A67<$5!1#y<8A9f78@y81g7g1g5%95"
			Case 981
				puzzleCode = "H9e3e4g6u2!15A6g16@1$6k7%o17fp@6#wA2f76<$1%9!16"
			Case 982
				puzzleCode = "H1%3%6!59v#<A1*93@8%4r7f71r%59@6#98A1e5o7f9$9f<"
			Case 983
				puzzleCode = "H1&3%3e4gl3i@8&21A1s5f1$5*im4A9*w@5932!9*9*8gt"
			Case 984
				puzzleCode = "H6f5!9%1&98m1@4#lAi73&9e2*49521A1e97@t67g4!1&2%87"
			Case 985
				puzzleCode = "H9*7g1%6!86,9@4*51At95!2$1#68491A9*17@83<*8g9!1g51"
			Case 986
				puzzleCode = "H7f5f1e5g176w@6e21A3<9e6f9e6<87A9*69@9h5*5g8$4g?"
			Case 987
				puzzleCode = "H5#3g4g13o&qA1*86@7f8597!1u2*?@1&49A2%1674#1&5!p"
			Case 988
				puzzleCode = "H1%2e4$7814g81A7e95@9&9651fs61e,@8*79A7g8s2g1#5!58"
			Case 989
				puzzleCode = "I59@u@96f517%?79!59A2f58A3!98A9&sx!6<*913@53@3#"
			Case 990
				puzzleCode = "H1&7f2!nveqA7g96@1e4q9fot!<@4#51A6f6?9!2$8g79"
			Case 991
				puzzleCode = "H6*8g7!1e65?4@l%z@5983%4g9f97158@3*876@94k!9f4!7gj"
			Case 992
				puzzleCode = "H3%7g1#9l5*53A8g14@2gr79e1786#u@4g95A5fs<&9!1e<"
			Case 993
				puzzleCode = "H5g2!4!j57&96A2$k@7f8516g9451#87@1#68A1$8715g5&7g17"
			Case 994
				puzzleCode = "H8e2$9%7u1#<@6f498A2!78C7gjA<*13@7&<u%9#8!51"
			Case 995
				puzzleCode = "H3f2%9eo56f87A9f95@8$5x7g9l3!15@5gpA9!5749&8&9&79"
			Case 996
				puzzleCode = "H3#1%7&9e49583@8g79A8,7&9e9!?751A9%x@1459#7g4g8!p"
			Case 997
				puzzleCode = "H6!7!8g8&9?h@k$86B8e79A1$oB9%p6@9214e5!8%2!95"
			Case 998
				puzzleCode = "H8e1%2*9178e95A9$93@1e5681g57,#67@6#96A1%9z6#8g1*81"
			Case 999
				puzzleCode = "H1*5!4$5#97215@8gjA?84e2!4!ot7A9!i@9t7!7g8g3#t"
			' In mode 8 this entry serves i = 999, 2498 and 3997. The round argument 1000 goes to
			' Case 1001 in that mode and reaches this entry only when a0574 is not 8.
			Case 1000
				puzzleCode = "H3g4g8ex73f21A8gj@1#7q1%,15g61@8g79A7!9861e9e8#49"
			Case 1001
				puzzleCode = "H8g4$4$2&m915@7g43A9451#9e8er7a0847f92@78w!5!9e7f,"
			Case 1002
				puzzleCode = "H4g9&9#l97%pA6f94@9f4m1f2h3*m@7&tA7#3i7f9%8g97"
			Case 1003
				puzzleCode = "H6$9$4g8132&78A4!62@3#5743!16?g65@3!62A9fkpf8!3#95"
			Case 1004
				puzzleCode = "H4$1e9fi73#32@2!678A1$vC9fkA98&p@1#9682*4f3*95"
			Case 1005
				puzzleCode = "H1g5#2f67ie79A2&15@1&8674!p74g96@4g78A4#6593*9f5#<"
			Case 1006
				puzzleCode = "H7!2$4$2%574o@7!98A7321&8$4&84917A4#72@x?g4!2$5f63"
			' For i = 10,000 in mode 8, 1499 × 6 = 8994, which leaves a remainder of 1006 and
			' gives this entry. The same argument finds no Case, and so returns Nothing, for any
			' other a0574.
			Case 1007
				puzzleCode = "H9*9%5!k78g96@1gt6A3%85C6gzA63f69@3!hr*4#7g59"
			Case 1008
				puzzleCode = "H8$9&6f71,eoA1$85@7f6,1e64t#79@7g<A3!4962f4g2%p"
			Case 1009
				puzzleCode = "H21Ap@ir875A759<A73@9h*9n6@98Ao163A9y68k@71A78"
			Case 1010
				puzzleCode = "IvA97@84m916A2i87@9s8@6g84@6n5@7<93A95p786@61A1f"
			Case 1011
				puzzleCode = "H7!6f2$9643*15A1e79@8gm43e5174$58@3f81A1#8<4g3%7gj"
			Case 1012
				puzzleCode = "H1&2%8&6gx578@2!98A,78!8g1e58693A1#21@96se5#7f9%73"
			Case 1013
				puzzleCode = "H17#15A68*8972Ar#v@u*kA5f?1@8&1uA715#896A9*7z"
			Case 1014
				puzzleCode = "H3#1e9f1g59z3@3!<Asl%8&2!5m14A2!14@84u#3%5!8$21"
			Case 1015
				puzzleCode = "J5!84@573g92f2g3%96Az917A43m5A9e5f3&<$69h@1eh@"
			Case 1016
				puzzleCode = "H5!1*1%9683%69A6e52@4#8714&m54$59@4$89A9e3n6g7!8g93"
			Case 1017
				puzzleCode = "H4!3g5#94te74A9*68@9*m83!?51g62@5!?A5f6893%9&3%h"
			Case 1018
				puzzleCode = "H4f1$8e1*8o64@1$76A6517%2%8gkh3A9%69@7165#7g9&3!t"
			Case 1019
				puzzleCode = "H9*2%5#4586*98A1e67@3#i86e9<7$21@9e59A4f7z9&7&2!51"
			Case 1020
				puzzleCode = "H5g9%1e7f5l79@2!pA5743&5g9e21498A2%h@32h%1*1$9$69"
			Case 1021
				puzzleCode = "H1$6g9$8*1t45@91#vB9e52A5f93B3%7i@7<9$1e9#6e89"
			Case 1022
				puzzleCode = "H2e2$4!6%to7@7f91Ah57#2!2&17l3A7e81@5u6*3f6#9e76"
			Case 1023
				puzzleCode = "H8&6!2$5!97562@8g51A<49$3f9%n1xA1$w@u78&7f2&7f59"
			Case 1024
				puzzleCode = "H8e8*3!5!95j8@n&87B1e<A2$79B5g,2@2173&9$1$6g<"
			Case 1025
				puzzleCode = "H9&5#1$87ie21@2$1tA9f98C9e79A67g<@3g78jg1e6*17"
			Case 1026
				puzzleCode = "I17@51@958$72g1*9?v@2*vC3%y@96<%9e87gt21@w@9f"
			Case 1027
				puzzleCode = "H2$2$6!8497#32A4$o@7f1y8g1s6e56@4gpA5*4k1g9&1&j"
			Case 1028
				puzzleCode = "H3!4g9*i?e61A3&k@7%74<&8561g78@1#13A4gk13g1#1$15"
			Case 1029
				puzzleCode = "H1e5g3%7?1f78A9%15@5!87r%96<%85@9ejA1$?15g8#1e13"
			Case 1030
				puzzleCode = "H8#1%7&9*s498@6f59A8549$6f2!<683A9*21@9154#2%8g8g32"
			Case 1031
				puzzleCode = "H1e2!1$3kz179@9*zA97&s2%682!432A4#98@8i4l7e7%6g98"
			Case 1032
				puzzleCode = "Ho8A4!1y2@95A6*15@1#3k7%4576g69@1g62A13@8<%59A749"
			Case 1033
				puzzleCode = "H1%4$1%5f94583@32&93@p45g5!4#71563@5!894@x32e2%5*9*78"
			Case 1034
				puzzleCode = "H3%6g5#o64f81A2!81@5g3o6!13m&92@2%86A8!9173f9*7$17"
			Case 1035
				puzzleCode = "H1%4g5g6g81u7@5g79Ap67e3!1#16t2A7g<@2i4e9f9*8!74"
			Case 1036
				puzzleCode = "H5!7f5!9521$43@3*532A6f96C4$vAi#89@7g5917f9f1*69"
			Case 1037
				puzzleCode = "H4f9$7g2e56792@3g21A1653%7%9*m4qA1*79@x58*8&2!4g21"
			Case 1038
				puzzleCode = "H2!7!1*8593%78A5fr@1#6p5%85wg97@1#vA3g78lg1$9ep"
			Case 1039
				puzzleCode = "H5f9e5!1796f64A2f79@2!16,e6815#79@3%13A6*8r7%1#7g95"
			Case 1040
				puzzleCode = "H65f89A82!14oAm$97@53g57A9%7z@5!n9A8mg894A5!s1"
			Case 1041
				puzzleCode = "H13A89@517#n9A89$67@3!l7f149#<@3f4hA76!32h@94A87"
			Case 1042
				puzzleCode = "H51A13f79@6549@3#97A7814#9f9*s921A8gv@i32@8gn9At"
			Case 1043
				puzzleCode = "I49@13@6mg32!8!8,69@8&95C1*87@5,9!8g96fqj@i@9&"
			Case 1044
				puzzleCode = "I21A2!84*894$3!874A154&68A9f4568A96*4g143f71#21A9e"
			Case 1045
				puzzleCode = "H7!1#3!5g89j5@2!13A84r*8g6*95l7A1#,@95sf2!3!8&72"
			Case 1046
				puzzleCode = "H1*r1A59j87B15@61@1%9q4!q16#94@85@13B7il3A43!j"
			Case 1047
				puzzleCode = "H74Ah#96@s98@8#iAi52&3g3#14q7A7g14@n13@2$163A68"
			Case 1048
				puzzleCode = "H1#5!2fp58%uA9*98@8%n65g9856#y@6#51A9$9z7#5!5!p"
			Case 1049
				puzzleCode = "I52@v@m!v5&u81*89A9*wA9*89A2%74p&h7gj3@59@1#"
			' The arguments 1049, 2548 and 4047 reach this entry when a0574 is 8, and 1050 reaches
			' it when a0574 is not 8. These are the first inputs given here where all three mode-8
			' arguments exceed 1000.
			Case 1050
				puzzleCode = "H6f1e1$<73fj@5#r4A1$95C6!15A14e89@1$4o6f9&3!49"
			Case 1051
				puzzleCode = "H7&2$5!9f78932@1#75A5?7%1e1%81659A1$79@53o!4#1#5#21"
			Case 1052
				puzzleCode = "H64gvA<7u68B65f21@9fp7e9q#49@5!4sBm9z61A9fo8"
			Case 1053
				puzzleCode = "I87A6!74&174#9&768Ap5f69A3!5162A21*2!<7ek&,A3f"
			Case 1054
				puzzleCode = "H2$9&9%64pfpA1#p@2e58y#1653g85@8g<A4g8697e1$9e<"
			Case 1055
				puzzleCode = "H97A97@n6gnB,#69@4ei5f9p#43@7f856B1&1564@59A89"
			Case 1056
				puzzleCode = "Iw@79@x!9wfp72&vA5!83A7&17A2!9567%968*i2@54@9#"
			Case 1057
				puzzleCode = "H8e4g2%6g17932@8*67A94h#7g1#786kA7!96@?94&1#1#9#v"
			Case 1058
				puzzleCode = "H9e1e5g4!8&p@21u74A8gwC5f96A8oq1@1e3!3#6g7e21"
			Case 1059
				puzzleCode = "H9e2!2&8173g89A9f93@7f16y$6597$14@1*kA3g9817#1*5!95"
			Case 1060
				puzzleCode = "H8uA1%7n9@49A3%76@2%mzgy81gk@1$68A<@8i$96A?1"
			Case 1061
				puzzleCode = "H73!59A6h5973By#v@3g859%657$h@8g<7B89516mA4#215"
			Case 1062
				puzzleCode = "H4f9f1e97n$49A1$?@8e7568$7451#52@7g16A6!8692e8$6*79"
			Case 1063
				puzzleCode = "H3%4!8*2!u765@3fpA7l5f7!9&7n93A9f94@8173#8#9$6!p"
			Case 1064
				puzzleCode = "H1e1#6*3h7g98A9&97@9&3h5#78i&v@9$98A6$67oe9e9%v"
			Case 1065
				puzzleCode = "H5f4$5!3#<893@3#89Aj13g9*1e6i58A6#71@i75f8%7e4*69"
			Case 1066
				puzzleCode = "H659A1*8<4@68A7f94@1$t79%s95&21@2!pA21@921$15Aq9"
			' For i = 100,000 in mode 8, 1499 × 66 = 98,934, which leaves a remainder of 1066, so
			' this entry is returned. With any other a0574 the argument is far above 1500 and
			' gives Nothing.
			Case 1067
				puzzleCode = "H1$6!9f8%9p62@8$54A49<&6f1&si2A1%p@7?5!8*1e7f59"
			Case 1068
				puzzleCode = "I79@<g6n4953*4!t9A956f86A4$9781A13*5g785jp&972@1*"
			Case 1069
				puzzleCode = "H9&1$9*3!ly1@2$wA93h*1%6%5?81A8!59@q76%7f4!2!59"
			Case 1070
				puzzleCode = "J9e21*456g93f9*613B4$586A98$67B21*8*16%974f54!n@"
			Case 1071
				puzzleCode = "H3#6f7!8g8,95@3!79A6457g7#2!p459A5%32@1695*3!7f1fw"
			Case 1072
				puzzleCode = "H9f8&4!4$75163@7g<A7985%7g1#695mA9#96@97vf4g8g8*13"
			Case 1073
				puzzleCode = "H8#2!6g9<4e13A1&87@6f8r9%7?1f52@4!21A3!v59$1e9*79"
			Case 1074
				puzzleCode = "H8e2!4!v73&86A8eq@4#87i$n71$21@4g87A4!8i6*2e6#86"
			Case 1075
				puzzleCode = "H3e8%2%2i7$79A8&51@3#57hgx32fq@3!51A3!i32&1f7#68"
			Case 1076
				puzzleCode = "H5!3#4#2$xo1@6f13A9871$2!6#n574A8&14@?54&9*4#7g86"
			Case 1077
				puzzleCode = "H9f8g2&4e56,8@6f52A5i8%1e1%5l89A5#13@6?4*9*8g7f52"
			Case 1078
				puzzleCode = "H4f2e5f1&6nu@5g87A8769!1g1#867,A4!96@1752&9%6!7g21"
			' For i = 65,535 in mode 8, 1499 × 43 = 64,457, which leaves a remainder of 1078 and
			' gives this entry. Any a0574 other than 8 returns Nothing for that argument.
			Case 1079
				puzzleCode = "H4!5#5g?i%15@4#154A9*97C5!96A64gw@9ez63*7g2!59"
			Case 1080
				puzzleCode = "H1e1&7!4963*92@2%514A8g85C7f68A82*85@5%2179$9*9&79"
			Case 1081
				puzzleCode = "H3!4!4!6915#97@7e5<A8&82C2f93A73gw@2%x51$3f2!92"
			Case 1082
				puzzleCode = "H8*1g8*4953f21A1%89@7f58v$1458$79@9*79A4#5164g3*1#15"
			Case 1083
				puzzleCode = "H32B9%9$6985!869174B95@15A14@96B7l59f4963f4#96B71"
			Case 1084
				puzzleCode = "H9ewB4i7$13A89&79@2!8?A97!<@1e597A5fn4rB4#<"
			Case 1085
				puzzleCode = "H5!1&6g85<%32A4gw@4#5691f1783#97@4g87A2$7q4!9e9!92"
			Case 1086
				puzzleCode = "H59A58@169fi8A87g69@5!687ei7f51@6fv7Asgr15@hA59"
			Case 1087
				puzzleCode = "H95A73g76@wh@9e91A7i8&1f8*y685A8&97@l97@4!w1A94"
			Case 1088
				puzzleCode = "J1*921@j8963*2%6vA1sgvA8g8?4A58%5g73i5j@<&p@"
			Case 1089
				puzzleCode = "J7g596@986<5*4f857A869!13A3%8697A82!2!9ly85@81#u@"
			Case 1090
				puzzleCode = "H7f9f1#9e721r@9f97A8492&1g9$85o7A2g14@xpe3&9f7g21"
			Case 1091
				puzzleCode = "H721A4g832%p4B758A9%5498$61t#71Aw1B82!896!71A793"
			Case 1092
				puzzleCode = "H5#9#7#64n!93A1&51@8&1572f9q7&u@1#21A1#1732g3%7f58"
			Case 1093
				puzzleCode = "H3f7!7!5743#97A8&96@5$h45$9814&21@2e71A5g7965#8*8!71"
			Case 1094
				puzzleCode = "H7!1%7&6eo1q@we58B6frA1$89B5!921@i87$2%7f9eu"
			Case 1095
				puzzleCode = "H89A97@459&596A53#67@2%598%216e21@1g154A53%81w@51A98"
			Case 1096
				puzzleCode = "H9*4g5f5672f79A2$j@9*8516g8695%n@1$21A8g5s4!5$7g94"
			Case 1097
				puzzleCode = "H4!5#6f9f81y9@5!59A59,f5g6*6,97A5$93@5u2f1$9f5*49"
			Case 1098
				puzzleCode = "H5!1&2&8543g49A9ep@1*7659%5496fr@6*92A5f8453g1e1#15"
			Case 1099
				puzzleCode = "H5g4!7f7!983m@8g62A8764#4!7&8u57A4el@9s1#7g6!6!98"
			' In mode 8 this entry is reached from i = 1099, 2598 and 4097. With any other a0574
			' only 1100 reaches it. The argument 1100 in mode 8 returns Case 1101.
			Case 1100
				puzzleCode = "H9&9*9e54n$78@1$4pA5ghC7f45A81#62@8&7o1&9*9&89"
			Case 1101
				puzzleCode = "H5!3!1e8*76h9@o%86B3#uA7#72B8%678@7514#1f8%6go"
			Case 1102
				puzzleCode = "H6f7%2&87u#68@2!793A9%51C9e76Ak!84@7%7453g9e4#n"
			Case 1103
				puzzleCode = "I?A2%r#861g9*173A753%59A1#<43A82$8g514$57fwA2!"
			Case 1104
				puzzleCode = "H1%1%7!4913#83A7&15@5!81w&9k4&92@9*49A2%h72$1$4#v"
			Case 1105
				puzzleCode = "HvA96@9ze516A79%m@7!o7f152g14@2%3hA32!9782@32A93"
			Case 1106
				puzzleCode = "H9e5*3gv59f15A1#97@3#8175%h?&?@9%89A9&5976#3!8*14"
			Case 1107
				puzzleCode = "H3g7&6g4$87914@2e<Asi#9e1fn613A3!97@6745f2&1g3#49"
			Case 1108
				puzzleCode = "H17A83gj@17k@6!56A71q%2%1$87159A5gp@17w@8g892At"
			Case 1109
				puzzleCode = "H5g1$9%1u2e61A8%85@4!5173%5r7f89@7g96A8g5s1%4#9*59"
			Case 1110
				puzzleCode = "I32Ay@8g5tg2!v6A521f?A5g9w1A86%6#h7g98@57A7!"
			Case 1111
				puzzleCode = "H61A16@8qgu8A73g49@1%165$149$87@2gk1A45!i?@?Ap"
			Case 1112
				puzzleCode = "H9%8g3#6157#81A9&,@6fy<e9k3!69@4#21A1e9685$2$4$98"
			Case 1113
				puzzleCode = "H93B9%8173#32A875r1@69@78A71@64@7l9pA4!8<9$93B21"
			Case 1114
				puzzleCode = "H9#3#9!6!974q@9$51A5697!9*2%i5rA1$71@9532%8g5!6!71"
			Case 1115
				puzzleCode = "H2!5f3#6ei684@49*jB4#79A9f89B5!152@1758&5!7f7g14"
			Case 1116
				puzzleCode = "I15@21@169f92!3#57432@5&86C5g89@l13g8gi%5<6@83@8&"
			Case 1117
				puzzleCode = "Hu8A8*k63@95A9!93@3!7j6!4r2f43@5f13Au@v5*<A4h"
			Case 1118
				puzzleCode = "H4f9e2e2&678i@5g?A69vf3!1#4u86A8#86@x93f9f1#8gy"
			Case 1119
				puzzleCode = "H7f9%7g1el795@2eoAjq*8&3!7,15A7&93@1682%7#3!9f93"
			Case 1120
				puzzleCode = "H1#5g2!4g1,65@8$58A6s5#9f8*9<86A1#17@58,g4#9*1%61"
			Case 1121
				puzzleCode = "H6#2e8!8ehu7@3#14A96<$4f8%8jqA7g<@9167f8g8&4*57"
			Case 1122
				puzzleCode = "H9e2g7&7o1fpA8e79@8&4916f9p7f57@4#59A5!x71#1*5!53"
			Case 1123
				puzzleCode = "H5f3g2$17t#62A1#79@8e6791e9z7!p@8*98A1*8u7#2g4#93"
			Case 1124
				puzzleCode = "H8g9&9f4#61t2@1e91A7z2e1#9e87596A1&17@np*5&1*3g87"
			Case 1125
				puzzleCode = "H8&7f3!7n3g58A9e57@9&6u8%ti&69@5#78A1*6m1$2%1%21"
			Case 1126
				puzzleCode = "H1e8e6f5f6?91@9*91A6498$2!8$9v65A6*?@,71#8g1#6g78"
			Case 1127
				puzzleCode = "H8*1*9e9%6qw@5*59A91yf9*8#r985A8g81@8v6$7g7&4#57"
			Case 1128
				puzzleCode = "H9%8%4$7?9!21A9&97@4$45r!9x2f<@2!21A3!8951&1g6*n"
			Case 1129
				puzzleCode = "H51B5&95@5694@6g89A3j8g8e4*76k1A7g13@4l5@9e98B?"
			Case 1130
				puzzleCode = "J2e74gy5f92f8gv6B6*2hAje59B87%1g86g165*92e53@"
			Case 1131
				puzzleCode = "H8g1g1&2!3i78@6f43A1q4*1f5#8j97A7g?@1596f5*9*3*49"
			Case 1132
				puzzleCode = "H3!89B5l9*68A?ei@2!495A15&<@1%817A3&?897B9f<"
			Case 1133
				puzzleCode = "HkAr!89@3i2@1f97A7692f6f1#549sA3!69@1t4@8&521Aw"
			Case 1134
				puzzleCode = "H8g6f7&6*76593@8*uA5163%2&9e79x3A7g13@8495$1#9f6!86"
			Case 1135
				puzzleCode = "H95A21@814#76Bpfk@8*587%792&j@9e9rB1&17w@69A15"
			Case 1136
				puzzleCode = "H5f7f6f7g16895@4g79A4578g7&3!21798A6!16@1593#1$7f6!87"
			Case 1137
				puzzleCode = "H6!4!9*9$q984@58&51B4#xA9*32B7!6h@98le6#5&8*98"
			Case 1138
				puzzleCode = "H9&2$1*8#965n@1#?A57vf8g1%857rA2*97@32i%5!1%6!93"
			Case 1139
				puzzleCode = "H1&2$5g4q6!87@1f9mA5g86C3!97A67f58@1$k83!6g4!69"
			Case 1140
				puzzleCode = "J5g893@9758l!7!o1A971fwA8ex<A32e8*5u6714@15#93@"
			Case 1141
				puzzleCode = "H1e1g3!49<e15@3#817A8*62C8&94A83#p@7g5968%9e3!32"
			Case 1142
				puzzleCode = "H1&5!1$2%1,59@3!21Akpg9*4!n173A2%p@84u*4g7g3!86"
			Case 1143
				puzzleCode = "H5f3#3g9716e13A2%j@9#ns!57hg53@9&78A3%9543f1f1#95"
			Case 1144
				puzzleCode = "H4f8%2e1759#vA1%21@7!u15%9586$98@9&14A2f9817&1$7e98"
			Case 1145
				puzzleCode = "H8%4$6f7t6ekA1#k@9*1,9&2168%81@9f69A2%q62%9e9#61"
			Case 1146
				puzzleCode = "H9e9&3&7!?5i@8g14A89,#3!7&576<A3!98@?98!4f7g2%m"
			Case 1147
				puzzleCode = "Ho1@<@xsh59Aof<@1%k9fs9#14@5f<8A1s45962@k@613"
			Case 1148
				puzzleCode = "H1*4#6!58u%72A1$p@8*8x9#p76e89@6g89A1$1q4*2%8g98"
			Case 1149
				puzzleCode = "H87A21*68@ju@6*13A7u1&8g9e5z<A5g69@1492@7gp6A68"
			' The remainder 1149 from i = 1149, 2648 or 4147 selects this entry in mode 8. Outside
			' that mode, 1150 matches and the larger two arguments return Nothing.
			Case 1150
				puzzleCode = "H1e9%1#2$21q8@15%58B6!jA1#89B8*213@9n7!8&5$9ew"
			Case 1151
				puzzleCode = "I49A86@1&,7#5fu5A9t#21A2$x85Aw$4#451&69@97A1*"
			Case 1152
				puzzleCode = "H6*4!9*1&t954@9f56Aq78%6f1$7?89A2$y@8694!5!9*6#32"
			Case 1153
				puzzleCode = "H1g8g3!tm!15A1$58@9*96<$tje51@1e21A3#9x2*6g5$i"
			Case 1154
				puzzleCode = "H6!2%3g8%82i7@76g51@t94&5!1&5j63@9#z7@3j5*4$9e9!89"
			Case 1155
				puzzleCode = "H2%4$8!4q8!43A1#85@2$9862%u76e97@5g61A9%54m$7f9*62"
			Case 1156
				puzzleCode = "H9e8&2!5!796q@3f32Ai?*1#2%7vqA7fu@t69%6$2!4!21"
			Case 1157
				puzzleCode = "Huf<Ak%8763Ar#91@65g97A2!973@2%784A1se569A9fp6"
			Case 1158
				puzzleCode = "H8!1f3%9%qo1@9fpA57xg9%9ej578A4$14@8i7#3!9*9$82"
			Case 1159
				puzzleCode = "H9n@93@65,97nA59f13@1#217%<4f86@9$5sAki86y@92@5o"
			Case 1160
				puzzleCode = "H9$9%6f6o3!49A3!98@8g54m!5782&57@1#21A1#8i5&3%9$13"
			Case 1161
				puzzleCode = "H93*vA71%53mAi#u@32f21A1ey8@6gm1A8k%985A1$q1"
			Case 1162
				puzzleCode = "H1$3#1$9f13k9@4!84Ax59*2g1g81695A8$p@7q1%6e1%7gp"
			Case 1163
				puzzleCode = "H4g8g1$1496#61A8e13@2!x78g4k3*21@7gvA3ev52g1%3#15"
			Case 1164
				puzzleCode = "I8e98A82!459f9e1&57@91452Cr8<@6f3#9f158#586A9f6*"
			Case 1165
				puzzleCode = "H7&9#4!9$76594@8#79A4513g3!9*k498A7g21@h95*2g2*1e68"
			Case 1166
				puzzleCode = "Ht9@49@l879,1A16e53@4#671#867gw@6!893A9?y561@89@154"
			Case 1167
				puzzleCode = "H1e5*9#5s9&71@6g871A2%49C8&32Ak%j@4!5913#9*1$i"
			Case 1168
				puzzleCode = "H6!8!1*9564$79A2!13@6#?56%1r7%v@6*71A6!qo!5g6#67"
			Case 1169
				puzzleCode = "H6!8g1g8653*97A9e13@1#6?7!58j$k@4e61A5!61y$1$8g89"
			Case 1170
				puzzleCode = "H4f3!8&7g93217@je79B1*rA9*81B4#793@t52%1$2&9&61"
			Case 1171
				puzzleCode = "H8&4#8*9%897p@3!68A67ze2g2g97213A5!69@1695%3!4!7f49"
			Case 1172
				puzzleCode = "H2$9%6fu71f49A9*v@6*84?&8q6g98@6g79A1%8k3!3!9e<"
			Case 1173
				puzzleCode = "H596@86@15j9678A96*59@1*432!968%78@1el1Azq9672@71@o1"
			Case 1174
				puzzleCode = "H5f4!8&17le49A3!89@4#8m3g1672%76@1g79A3g1653#1$2$98"
			Case 1175
				puzzleCode = "K2*1*8&xhg7%693B59$79A8!w1Bk$4$8567#2!7g89A"
			Case 1176
				puzzleCode = "H13Auf62@5?6@7g95A9157f2$2f53i2A2$?@op@8&q1Aw"
			Case 1177
				puzzleCode = "H7f2%7f5643!56A9%78@2$7u6%1695f91@1*59A8g1459#3#3!84"
			Case 1178
				puzzleCode = "H6#8&9&1t2*pA9eq@1%45m$y21&69@9&16A5f79x$1#6f78"
			Case 1179
				puzzleCode = "H9$4#8g3#15o4@5!61A9867!9#2!67451A7f97@r85*8g8g4g15"
			Case 1180
				puzzleCode = "H1$9&8*5%75864@9#vAvqg6g2ez3mA3!15@?97!7!4!3#85"
			Case 1181
				puzzleCode = "H5f2e5!m51&79A9*w@9e3h6g7q6%z@2$86A3!o73!1%1*62"
			Case 1182
				puzzleCode = "I17@81@82!j7$9682%21A2$95A4$pA1$5l7!5j&452@51@8g"
			Case 1183
				puzzleCode = "I8g69B4#168g1$9217$4?*?A9#6ufl15g2!y5g14B4f3&"
			Case 1184
				puzzleCode = "H9!9e9f7&jh5@32fm@5716#3!9f4h52@4$452@8517g4f2g9e69"
			Case 1185
				puzzleCode = "H6$6g9$8e853<@76g62B5#95A1%78B8g8k@4971#2!9*2gw"
			Case 1186
				puzzleCode = "H2%4!5fis#96A9f87@9f,72!5,9*62@9fjA9*58<$8#7g<"
			Case 1187
				puzzleCode = "I96@95@7t&21&6f17869@6$65C4g79@<78$8&p&5162@89@2!"
			Case 1188
				puzzleCode = "H4#6$4gm64!<A8$16@6*7869!81wg87@3!17A8g6n5g6#8*17"
			Case 1189
				puzzleCode = "I49@87@4pf68e8g68791@1$62C8*52@2175%6*,!1598@o@2f"
			Case 1190
				puzzleCode = "H4g5!5!16z#32A9&49@2$75ng97,fv@5#pA2g9h3*1%6#69"
			Case 1191
				puzzleCode = "H9*8%8ez59$wA1#s@8&uv#9217&93@1$51A1$98w*4g2$<"
			Case 1192
				puzzleCode = "H7!9%9&8%6t57@3!15A79ne6#2e987?A6*85@1z2e7#4g3g98"
			Case 1193
				puzzleCode = "H9e8*8&t79!<A1#32@7g5914#96jf68@8%79A9e8172$7!9%<"
			Case 1194
				puzzleCode = "H4f9$1f1*875l@4f98A<98&6!4g745?A8g13@z65*7#3!4f14"
			Case 1195
				puzzleCode = "H9e3!2!6!y1r@2&?A1498&9&9*6p54A1$n@9154$2!7e2!79"
			Case 1196
				puzzleCode = "H8g3#1%9%91r2@8*69A7k4$5g1eo164A2$98@6y9$1#7f1%93"
			Case 1197
				puzzleCode = "I91A4g98#i8*8*9nA3<f59A6f5432Atg6f491#97%15A6f"
			Case 1198
				puzzleCode = "H2*8g9*1&6s85@8g58A6971%9e9!y8a0848#32@1493#6f2g9eq"
			Case 1199
				puzzleCode = "H6!4g9fy?e75A1*83@6f6u2!1r2*89@9!87A8#,62*9*9&79"
			' In mode 8 the arguments 1199, 2698 and 4197 give this entry. With any other a0574
			' only 1200 does.
			Case 1200
				puzzleCode = "H1$9%4#5#4o61@72!13B5#71A9*15B4!z9@txg2%1$1#89"
			Case 1201
				puzzleCode = "HuA73!96@uz@2$13Aq16*8*1*759xA3!52@<65@6!j5A94"
			Case 1202
				puzzleCode = "H3!2$5#4#579h@8g67A53i#3f6%84916A6*62@l13g5f4f5!97"
			Case 1203
				puzzleCode = "H94Aof78@8159@9*98A9t6e7e5&?789A2!92@9v3@1#613Av"
			Case 1204
				puzzleCode = "J8&n!516#97%1$793B2!579A97$hB86g1$58gv7#13#82@"
			Case 1205
				puzzleCode = "H2%2e2$6g59764@1#81Anu*6g1e51673A4$?@7<8g9*1#6f49"
			Case 1206
				puzzleCode = "H74g21A81#9r7A62!o@je15A9fl1@1$8,A685g217A1e758"
			Case 1207
				puzzleCode = "H78Ar@165$217Ai*59@9$9wfl4$98@1$876A68e8549@21A17"
			Case 1208
				puzzleCode = "I14@j@32*9r*k83!uA2!32A3gjA9%6u2!784g856@21@7!"
			Case 1209
				puzzleCode = "H5!4f3!9$o587@65$74B9epA9*vB2!9v@5h9*2!1$6e82"
			Case 1210
				puzzleCode = "H2&2!1%3%qz9@uf76B6%uA5!zB2$596@5921$2*2!4gu"
			Case 1211
				puzzleCode = "H2f2e6e1$32179@6f45A21t*4!3%53o4A9*51@5h2%8%9$6g79"
			Case 1212
				puzzleCode = "H5!7&8g8&9p52@9%94A9871e9&1e98713A1#97@7,5!4g8g3e87"
			Case 1213
				puzzleCode = "H1%5g7&4951#59A1$78@8g6891*61y#98@8g97A3#7492f1$9&15"
			Case 1214
				puzzleCode = "H3!9f3!9fo874@32epB5f74A5!69B2$1z@8u2*6#6g8g98"
			Case 1215
				puzzleCode = "H8%7&8*7&h4q@78&u@8s4g1#6#5h43@1e675@4983e6#1e1f21"
			Case 1216
				puzzleCode = "H8*2!9%4g89x1@52%52B8g97A4!?B8&578@uvf9f1$7!57"
			Case 1217
				puzzleCode = "J3!21f6hg13g9$897B7!5xA93#,Bje2&14&617g59f82@"
			Case 1218
				puzzleCode = "H2$6g1%6!?459@2!79A87o&2g7g4k71A4e94@14s&9$7!3!81"
			Case 1219
				puzzleCode = "H8e6g7g6o1$z@9fi8A1#jC1$89A87&67@5g5971&9*2$89"
			Case 1220
				puzzleCode = "H6#59B8v6#51Auf93@9f532A72%93@3!o8A9ft569B1er"
			Case 1221
				puzzleCode = "H6f2$7!8491e87A8%15@2gs89#1698$,@8*43A7#76oe9%8g79"
			Case 1222
				puzzleCode = "H7g4#1&1#17?8@1#vA16wg3!2$685oA4g76@67hg4g2g5%78"
			Case 1223
				puzzleCode = "H1&8&1&8g78j9@53!32B9e97A9fpB5%456@t79#9f1#7e56"
			Case 1224
				puzzleCode = "H5g7zAt2157B76@98@8&84<*7,6g98@17@67B,2169A97$s"
			Case 1225
				puzzleCode = "H1$8#1#7x3!79A7e13@8&1764$9854$59@3f62A9e6132g8*9%14"
			Case 1226
				puzzleCode = "I?@51@3i#we8%74981@8e<C9e<@8579!1&76%3m9@83@1$"
			Case 1227
				puzzleCode = "H8e1$9&4#521z@6e63A8p6%2!9%m154A1e21@58o&8&9*8*49"
			Case 1228
				puzzleCode = "H2!8*7!8*5j98@8g<A9,1e7&6#7x89A6f<@1795f5g5g9&96"
			Case 1229
				puzzleCode = "H8&9e2$5$74r1@1$62A<65*2%7gn179A2$59@9q6f1*6!4#t"
			Case 1230
				puzzleCode = "H9%4!9$4i5#vA4!78@1$9n1$r52%61@2!rA6!3h2e8*1gh"
			Case 1231
				puzzleCode = "J1%964@45osf9*s8Az3e13A9e17oAj$1$7i6584@92fm@"
			Case 1232
				puzzleCode = "I59@84@91#y2!8s2g62A8%87A9&16A4$9?1en7&579@51@9e"
			Case 1233
				puzzleCode = "H5g1e4f?17f67A5#95@8e8173#x13e79@9f61A6*9765#1$3#98"
			Case 1234
				puzzleCode = "Hj5A5!v7$6mB892A6f7v3&8791eyA<3B17#213guA216"
			Case 1235
				puzzleCode = "H2%52Bz53!jA89*89@2!683A89!61@9e589A3!8<64B2$89"
			Case 1236
				puzzleCode = "H3f8&9$lyg21@7gl1A5&87C8*15A83!93@2%l89e1&6g81"
			Case 1237
				puzzleCode = "Ij@?@ng914#i74f98A8g98A4!98A1$hq*u1#769@85@6f"
			Case 1238
				puzzleCode = "H7!1#9$8615g69A2gk@7f4?1g67ze76@9e16A7!97j&9%8&13"
			Case 1239
				puzzleCode = "H6#7!7&9h4&98A9e21@1#6794$95z$89@3!?A9f96w!7!5!92"
			Case 1240
				puzzleCode = "H6f4!7f9683%21@9$r1A1#71C6g94A51$p@1#69k*3!8e68"
			Case 1241
				puzzleCode = "H7g98B95h&89A65gt@1$k4A45#<@2&876A1e14o5B5gp"
			Case 1242
				puzzleCode = "Ip@h#8j61ue5!?9A794!vA7g7?1Am!6f6859m4$897@9#"
			Case 1243
				puzzleCode = "H32!98A13gmhAv$69@45#?A6f1q@9e7zA7<&y9A3g162"
			Case 1244
				puzzleCode = "I81A7g97$968%6$651A213g79A9*h79A61#1#,9f58*<A1%"
			Case 1245
				puzzleCode = "H1e2$2$5943!51A9*98@1e6z3!tj!<@2$79A8g6n5*1%8&98"
			Case 1246
				puzzleCode = "H8e1g5#wh*98A6#68@4f7i2%i86*68@1$87A9&9562*5#3#p"
			Case 1247
				puzzleCode = "H8&1f4f9%lv7@3#32Az53*1$9*89571A8&92@9451#8g2!9ep"
			Case 1248
				puzzleCode = "H97A91@653!821A85*78@9%5x#176g?@8&896A?e53j@87At"
			Case 1249
				puzzleCode = "H4f8!7&17o$21A1%49@8&5914#9h3*81@9&kA8e7132f9f1$<"
			Case 1250
				puzzleCode = "H3!9$7$6g54t1@5*14A6893*5&4$ly9A4g?@6491#2!8g6!43"
			Case 1251
				puzzleCode = "H579A3f16m@59A8g56@5%5,2*ul%49@6!17A15@694*sA821"
			Case 1252
				puzzleCode = "H8e1#3g79k&21A8g15@2!68oe1z7g16@3!,A9e6h9e7&7e51"
			Case 1253
				puzzleCode = "H6g4f5f95h&97A3g?@9*75v$,71&21@5$49A5!v63g9#2$13"
			Case 1254
				puzzleCode = "H5jA5f9h5@97A9$86@7f6743gin&z@5!89Ap@?4!17A8<"
			Case 1255
				puzzleCode = "I78@68@91$691f83mguA1#52A9*jA9f8162$816*8<@69@9f"
			Case 1256
				puzzleCode = "H2e2$4!u74&13@6!9h@5!8<9$1784#61@s&32@1%7215%5#9e78"
			' In mode 8, i = 1256 and 2755 reach this entry. The most negative Integer,
			' -2,147,483,648, does not: Mod keeps its sign and leaves -1258, and adding 1 gives
			' -1257, which matches no Case. The call therefore returns Nothing, not this string.
			Case 1257
				puzzleCode = "H87A91f95@87o@1f14A9876#3#6#4r89A3!<@n93@5g<7A17"
			' The largest Integer, 2,147,483,647, lands here in mode 8. 1499 × 1,432,610 =
			' 2,147,482,390 leaves a remainder of 1257, and adding 1 gives 1258 with no risk of
			' overflow. For any other a0574, that argument returns Nothing.
			Case 1258
				puzzleCode = "H9!78Bq49*uA58&<@3&4<A51%69@3%967A1#2i83B8g91"
			Case 1259
				puzzleCode = "H2!6g9*7x5fhA7f83@7&j98&9r4*78@9f53A6f6213f8*2!15"
			Case 1260
				puzzleCode = "H79A13@958#lB,#71@1%872g649ej@7g1qB6g21t@jA69"
			Case 1261
				puzzleCode = "H8g7&5g5*8rm@we,B9%86A9e79B6!945@5874#8e9$7&61"
			Case 1262
				puzzleCode = "K6f2&3!j53*1e978B85*13A2$679Bv$8&8o5*4#7!49A"
			Case 1263
				puzzleCode = "H8e9#6g7968!15A4eu@2$1685gh67g76@5g<A1%nq!3g3*63"
			Case 1264
				puzzleCode = "H965A2$wh@81A4#p@4f6914f?yeu@1#89A92@h2%86A749"
			Case 1265
				puzzleCode = "H1$8g1eo71$pA1$52@3f91r#i75#93@6g51A1#8321%2e7f79"
			Case 1266
				puzzleCode = "H97Ak!71@t94@2!oAn51%7!8g694<A1%96@9562@9*8<A83"
			Case 1267
				puzzleCode = "H1%8&8$uy!91@8g972A7e54C6e59A17f13@9$94t*8#2!68"
			Case 1268
				puzzleCode = "H9%8e1$78q9<4A6%79@654g?!73!5y6@1#15A579j63f1#8g<"
			Case 1269
				puzzleCode = "H1*2$1%7815g69A9&k@5$78ue85p&89@2%<A3!4563#8g7g81"
			Case 1270
				puzzleCode = "I15@58@58*593f9215%15A3!52A5%62A9!9172$673f968@21@6!"
			Case 1271
				puzzleCode = "H51Au@951#2hA53!89@9f593*2i$75@4f9zA16#9t5@78Av"
			Case 1272
				puzzleCode = "H4#7g4&6q8#79A1e79@9*4o8&<96$21@8*79A5%9x2f7g8ep"
			Case 1273
				puzzleCode = "H1f9f2fl81$79A1$86@6g5814#8596*14@6%43A9fin$6*7#51"
			Case 1274
				puzzleCode = "H8g2g5*3!1rn@2f89An94*5#4$62173A2!?@51wf9*9e7&61"
			Case 1275
				puzzleCode = "H7g2$7!x83g43@7e496A2g13C3#43A56f59@5f9782&9&6!67"
			Case 1276
				puzzleCode = "H9%9f9*8&874r@7f59A9165$2!1$49h7A7g49@5791f1#9f2g67"
			Case 1277
				puzzleCode = "H7g4!8g4$h964@7f97A3o4e9f2!m965A1$51@7865g3!6g7&j"
			Case 1278
				puzzleCode = "H2%5*6g5s1&17@6!175@5f1,8*97z#p@21*89@6g?64e2e3g71"
			Case 1279
				puzzleCode = "H5g7g8g1#586m@89!21B1#83A1$14B9e5<@97k&7g1f9#17"
			Case 1280
				puzzleCode = "H4$3e5!o64!87A8&97@8&k84g57if68@9%15A4!93je9f5#?"
			Case 1281
				puzzleCode = "H5!3g8&9214*<@5g879A3#?C8&94Aj*61@9e9n6e1$8*79"
			Case 1282
				puzzleCode = "H4!8e5f9713f69A2e<@6fiyf7?4!,@9fwA8&9215$7e7e<"
			Case 1283
				puzzleCode = "I59@96@l1*n!1fu872@4!71C6!76@1q2g5gv$3j7@74@4g"
			Case 1284
				puzzleCode = "H1$2g3e9164$<@2!597A8g87C2*<A74&89@7fp54g9%8*13"
			Case 1285
				puzzleCode = "H1e5g7!4!,n5@84gv@62h$2$2%65492@7g216@r57f3!1$8!52"
			Case 1286
				puzzleCode = "H13A14e5v&8o@9n7x@98@8qgy86@75@5<6z@96%<9$7<A<"
			Case 1287
				puzzleCode = "H8&3g4!7i2$13A7e89@8*4k8g95p&t@6!<A1#94<$6g7f14"
			Case 1288
				puzzleCode = "H3!7g2$9q8%p@8*154A4glC3#95Axg79@4#hm$1$4gw"
			' The largest Short value, 32,767, converts to Integer unchanged. In mode 8, 1499 × 21
			' = 31,479 leaves a remainder of 1288, which gives this entry. Any a0574 other than 8
			' returns Nothing for that argument.
			Case 1289
				puzzleCode = "H8g6!5*6498#79A6*98@9*5671#4i3#91@9ewA4f?ie1%9*78"
			Case 1290
				puzzleCode = "H9$7&7f4#91785@8goAm89e8*4!m4qA1$79@8756%4#9&1#61"
			Case 1291
				puzzleCode = "H3g1#8g1$v6s@6gvAv62g1#3#95673A3!89@7496$3!6!3!?"
			Case 1292
				puzzleCode = "H8e2*5*1$<793@9e<A3h9%2f1#45t9A9$v@1685g9e5f8e79"
			Case 1293
				puzzleCode = "H9f7&9f7!498l@97f63B3&pA6g87B1&956@1,9#4!4g7&95"
			Case 1294
				puzzleCode = "H5f9e6f9*6<54@u%83B1*pA8$69B7ey9@7<9$8g9&3#13"
			Case 1295
				puzzleCode = "H4g3#8e1x7$<A9e16@1#68jg59<%21@1e<A1$6n4!2%9&97"
			Case 1296
				puzzleCode = "H9f7e9&1$i857@i$98B1#<A8*mB2f849@8956!1e9*9$69"
			Case 1297
				puzzleCode = "H1%5g2%2&h957@7f68Avu#8$2$4r51A8*93@9r1#9f3!8!w"
			Case 1298
				puzzleCode = "H7f6f5#1&9np@7g67A6h4g3!9e85796A4#68@17?&7g9f5fj"
			Case 1299
				puzzleCode = "H5#7f4#1s4&95A1&68@2%9782$t95%61@5f86A1$3m1f5!1g76"
			' In mode 8 this entry answers i = 1299, 2798 and 4297. With any other a0574 only 1300
			' reaches it.
			Case 1300
				puzzleCode = "H2$2&9e5l3%a0848&13@6!1796e?78gj@8g87A5g4513*1*1#96"
			Case 1301
				puzzleCode = "H1%8g3#6gr894@78%97B6g16A4!?B3%579@96kf2!8!1g85"
			Case 1302
				puzzleCode = "J9$163@k4t9!9*217A8ueqA5#3l4A<f8g514so@94*61@"
			Case 1303
				puzzleCode = "H2g6f2eh69e59A2%71@8eq94#92h*93@9e96A8!t15#9$2$98"
			Case 1304
				puzzleCode = "H4!4$8*9v3e61A5!97@1$5973&m89$59@4$<A8&z15#7g9*89"
			Case 1305
				puzzleCode = "H15B6g5974@,A5jsA3#k1A61#jA8u54A54@974&89B98"
			Case 1306
				puzzleCode = "H3#9*7!5g59t4@1*61As91#3!1$85796A4#95@m13f4g4g4g86"
			Case 1307
				puzzleCode = "H2%6#9%t17g21A7gh@1#iyf6h5#v@7&51A1flpf2$5*67"
			Case 1308
				puzzleCode = "H7g2!9&1596f49A8!17@9*76kg5?4*67@4g92A1&k43&5!8$87"
			Case 1309
				puzzleCode = "H1rA2%32h@78A2&49@9e9v3#3m1f87@4g59A89@7l!21Ai3"
			Case 1310
				puzzleCode = "H7f4f8e64p*79A1&69@1e53j!96z#17@7#91A6gtm!1$2*96"
			Case 1311
				puzzleCode = "Hxg79A21&1z2A17#,@65f59A9f867@1$q2Aj1&8<A4!9z"
			Case 1312
				puzzleCode = "I7f52B8&861#6#7984!8<$79A5!i6e8651#8g693f52B7g8*"
			Case 1313
				puzzleCode = "H8e9#8*9t4&21@1%h9A6!59C3g15A95*67@6!?74e9f8g89"
			Case 1314
				puzzleCode = "H9t@79@4<u578Ap&14@4!v3e7rg98@8&<6A914kt7@79@m1"
			Case 1315
				puzzleCode = "H4g4g6f1643*49A1#15@9%1698e6t9%76@5g95A4!s68e1&9e<"
			Case 1316
				puzzleCode = "H5g4*1e8p7g69A5g52@2!5913#4956#91@3!<A9fr89e2*2$p"
			Case 1317
				puzzleCode = "J62@69@n3!45@1e658@5gq<g8s9%h@76e67@9e78u@74@67@"
			Case 1318
				puzzleCode = "H5$7e4#9?6!21A1%91@2$8x5g7852g87@6#86A7g87le9%1$87"
			Case 1319
				puzzleCode = "I,@<@85g654g9?6!68A1#15A4#13A8g17n$651#976@89@5&"
			Case 1320
				puzzleCode = "H4#3%9$8g98651@1epA9p7#1$7%85,2A9$13@7854&5#9&9e74"
			Case 1321
				puzzleCode = "H1e4#1$79t%jA2*59@2!69kf1y5$s@5!68A9f5792f1$1%16"
			Case 1322
				puzzleCode = "H4g5!6*1%873o@3gwA9132&6g8#1qzA1*17@u58%3%9&3!98"
			Case 1323
				puzzleCode = "I62A1#45!j5&1*v6Ao6f54A3*8i7A87e3#962f45!21A9f"
			Case 1324
				puzzleCode = "H5g5f8&86?gpA1g17@6f4l9f13m&k@4!49A1e5162*3#7f16"
			Case 1325
				puzzleCode = "H1#7g2!7u8%tA5#v@4#49qf54o$43@5$<A2!4n7g8*9&<"
			Case 1326
				puzzleCode = "H2!7g8g17z#68A2!14@1#,57!5149#95@6g97A6f5i7f8$9$96"
			Case 1327
				puzzleCode = "H7f1$5#8%568i@5ga0851978#5!2$op7A5g98@5916f4#9f4gp"
			Case 1328
				puzzleCode = "H7&5g3%98<*89A6g59@7&7682g8o4*14@8*97A5%q67f8g2$15"
			Case 1329
				puzzleCode = "H1*7f2&3%85l9@63#97B9&pA3!94B1*v6@5n6!3!1f9#w"
			Case 1330
				puzzleCode = "Ho1A1%17,@49A62157@21fl8g6uf7p@57693A<@v6#89A498"
			Case 1331
				puzzleCode = "H5$7&1&1%8k69@9!89A8<3%3!9#15,9A2g21@69h*2g1#2g98"
			Case 1332
				puzzleCode = "H9%1*3!4#l3i@5g14Az65$2!8g75432A6#15@u84*4!9*1&92"
			Case 1333
				puzzleCode = "I21@17@if952!lz!13A5glA5$98A8*6574$5if5j@m@9e"
			Case 1334
				puzzleCode = "H2%7f2$4q1*15A4$69@2&69?!z72!68@4gjA1#s98!6g1$93"
			Case 1335
				puzzleCode = "H2$5g9*8gmq4@83g<B4f58A1#69B8&9n@9651f6!7g3#72"
			Case 1336
				puzzleCode = "I79@p@654!89#9fu521@4f87C3!67@53<g2$92&8u4@w@9&"
			Case 1337
				puzzleCode = "H8*4#2&65if89A3#76@6*7651#96q*p@9f21A1e?ye2$5!82"
			Case 1338
				puzzleCode = "J3#h@i8&p@t17#79@1#456f154&45@2$86321@4&8i5@2!97@"
			Case 1339
				puzzleCode = "J7g21e7h&84g5g894B6f891A84g75Bk%9fngj3e49*32@"
			Case 1340
				puzzleCode = "H6*1#3%8,9&<A2e87@4&7452&1s8gz@1#89A1#l78!6f1#93"
			Case 1341
				puzzleCode = "H5f7&8#2%93m1@5#71Ao17%5g1$49875A9&61@9?8e3!5!1#?"
			Case 1342
				puzzleCode = "J8g<@i6*q!3!4!14A15896A173nA1*6g3!49&78i@2!59@"
			Case 1343
				puzzleCode = "H3#9%2!2&79h4@1#62Ai75f7f2$61732A4#68@9t1*4!5!7g98"
			Case 1344
				puzzleCode = "H9f1$7g63<*86@7&i6A5g43C2!14A43e58@1$3<9&3#2%32"
			Case 1345
				puzzleCode = "H8&6*3&5!83217@2!16A98q#7g2$765tA6#15@r74!4f1*1$86"
			Case 1346
				puzzleCode = "H6*5g7!9h2*jA9*95@9*6589!6i8*67@3&a0854fuve1#2&69"
			Case 1347
				puzzleCode = "H9f1%5!7!51492@9*89Ar97e9e1e5tvA1g91@mtg8g3g2$78"
			Case 1348
				puzzleCode = "H8g1e4g64uf32A2&l@7!oq!45t!j@6!89A2%9672f1*8*<"
			Case 1349
				puzzleCode = "H8&9f1e6795#98A7f16@4!16melye89@8g95A2e5783&3g9%j"
			' The arguments 1349, 2848 and 4347 give this entry when a0574 is 8, since each leaves
			' a remainder of 1349. The argument 1350 reaches it only when a0574 is not 8.
			Case 1350
				puzzleCode = "H9&3!8*3gj159@7gmAp64*3!6e56493A5g67@9r2!5!7!3%43"
			Case 1351
				puzzleCode = "I89@32@563!74#9*9w13@4&51C7&67@<t&4#73e7h3@i@5g"
			Case 1352
				puzzleCode = "H2e8*7!1g6o84@3!15A8752&1$5&5z32A9!92@8173#4!4$9!96"
			Case 1353
				puzzleCode = "H2!2$5g9e695h@2!87Asve2%2&6z93A7f51@9764$4$8g2!51"
			Case 1354
				puzzleCode = "H679A4g8214@68A4g67@9$6589!6715g54@2e86A94@u4#75A5p"
			Case 1355
				puzzleCode = "I87@79@q9*je1$87169@9f89C3!86@9m5f1e64!95z@<@1$"
			Case 1356
				puzzleCode = "I78@89!21*167#1g97C8,59C<9qC8&7g982&96e713@8%"
			Case 1357
				puzzleCode = "H8*1&6g6159f13A7fw@2$3n7g1x7$p@2!98A6e,91#9&9fq"
			Case 1358
				puzzleCode = "H1f7f7gr91#13A4#13@9*6958#t49e21@3!69A5!7h5g9#9f<"
			Case 1359
				puzzleCode = "H6g78B75w$58Apg97@9e578A51&13@9fy9A4#98617B5gj"
			Case 1360
				puzzleCode = "H1e4!6#4!9l84@49f92B1$81A6ejB1#973@78q&4#9#1f13"
			Case 1361
				puzzleCode = "I81A7g89$561$9%893As8&72A2$49<A91#7&5s#74!<A8&"
			Case 1362
				puzzleCode = "H4!9#6f9f3<79@7g56A8951*5!7%56973A5f32@74l$9$1#2!62"
			Case 1363
				puzzleCode = "H3g9#1*9&614o@3!pA68kg2*3%94583A1#13@9?1*5g1$4g15"
			Case 1364
				puzzleCode = "H3%2e9$n13gjA4g97@5#1y8g9p5f16@6#79A2!7582&8g9&49"
			Case 1365
				puzzleCode = "H9e5!5g6*93<6@6g93A9168e9e7f6y<A1g67@7w1f3!9f4gk"
			Case 1366
				puzzleCode = "I86A32@2!975%6g5vA1q&?A7gl43A87g5fv3g96@<A4!"
			Case 1367
				puzzleCode = "H2%9$3!6f89l4@1*84A?81*2!1e92154A1%v@5,8g4!9!7e93"
			Case 1368
				puzzleCode = "H57&21Ahs964B<*68@9f873&172f62@2$4<B8453<7A5*432"
			Case 1369
				puzzleCode = "J13*61A8v652@72@98@i53%4g3!1um@51@67@532h7A9fm1@"
			Case 1370
				puzzleCode = "H4f4!7#17k&43A3!76@2e6751#pzep@8#21A8g58lg6*2!k"
			Case 1371
				puzzleCode = "H2&4#1&3!5tw@3!49A49pe4&1#864<A1$32@6z2$8g5f5g57"
			Case 1372
				puzzleCode = "Hv$56A6ozsB21%98@9fm4!j1e15@1$6?B6491578A9f217"
			Case 1373
				puzzleCode = "H4$9%9eo54!21A8*?@1%3k7%k96*89@2$97A5*9p4e9!7!<"
			Case 1374
				puzzleCode = "H6g5!1&9$89<7@7g86A6879$9%1#57621A1$87@79n!8*9e7g56"
			Case 1375
				puzzleCode = "I?@w@of783&z79!89A2$54A8g<A5!54<*892&q9@69@9f"
			Case 1376
				puzzleCode = "H9*9e6!6593*?A8!97@5gyp&lye32@3#93A2f16?f1e3%17"
			Case 1377
				puzzleCode = "H6f4#6f2e915j@2%71Ajq&8*4!7t65A4g13@93<&5!6!6g93"
			Case 1378
				puzzleCode = "H16$89A59&?iAng87@57&13A3!i2@1#k3A561%698A2!j1"
			Case 1379
				puzzleCode = "H4*1%3#oxf93A2$78@4!m81$o14f72@8&62A5*49<&8&1ep"
			Case 1380
				puzzleCode = "H9*9%9*8x1#16A9&15@1*une4q2f71@6g59A1#s82g3!1#t"
			Case 1381
				puzzleCode = "H5!5$3g95v#jA8g86@5!n71%m43e98@2!97A9&<98*8$2*v"
			Case 1382
				puzzleCode = "H9f8&7g8*61498@9f98A7154$4#9%8m93A2!95@1r9#7g2%2$63"
			Case 1383
				puzzleCode = "H6!2%1*7z1g78A6*96@9&5?8%75x$93@2!79A9f,k!2*8&85"
			Case 1384
				puzzleCode = "H5g9%8&1%5l78@8*pA<,g2!3*817qA9e98@8r9e6f9!6g17"
			Case 1385
				puzzleCode = "I86@95@7zeh#1$i873@9*87C1$68@o51$4!v$4i5@32@3&"
			Case 1386
				puzzleCode = "H6#8*5f83m!<A1ew@6*4p6ep76#78@4#78A1f6895!2$8g96"
			Case 1387
				puzzleCode = "H5!2%2!9&65874@8ga0847214$9*7%967,A9$14@6851g7g9e2f68"
			Case 1388
				puzzleCode = "H7!4!5!8*9n75@61#68B2$96A2%87B1$513@6492*9*7f3&15"
			Case 1389
				puzzleCode = "H3%3e3!i82*jA9%51@3%74tghqgx@1%69A1#?81*3e9*32"
			Case 1390
				puzzleCode = "H3#1&6e5!697n@8&zAo56*3*3%k986A1fp@zo*6g2g5g21"
			Case 1391
				puzzleCode = "H4&21B3#976q@8&9852@7u&9%2!h,@9p%17@8452!83B5$j"
			Case 1392
				puzzleCode = "H5!5$5#95w!13A2$89@1e8673#u71#21@3!pA9f9782e8&8%p"
			Case 1393
				puzzleCode = "H1e2$8&7&789p@8g78Aj83e2!1*564uA2g98@57<%1%1f1g67"
			Case 1394
				puzzleCode = "H65g21A8<7596Bt!<@8*t7g7p%79@9*1uB9587l4A9#z9"
			Case 1395
				puzzleCode = "H94A89$87@9j1@2g21A7156f1$8&y859A7e67@1582@4!2iAq"
			Case 1396
				puzzleCode = "H3e6#9&2167%61A7g61@3!5984&49<&87@2&57A4$8i4*1e7fi"
			Case 1397
				puzzleCode = "H98#13Ayp6nB65f15@8g?4g168*82@2%821B58917xA4#9n"
			Case 1398
				puzzleCode = "H3!94B6g721u@3#5216@6w$6f9*96h@459&j@8l1%79B3!n"
			Case 1399
				puzzleCode = "H5f5#5!1%87913@7g95A4h5$6f8gvt2A1$<@9?8*5!6!9&13"
			' In mode 8, i = 1399, 2898 and 4397 select this entry. With any other a0574 the match
			' is 1400, and 2898 and 4397 return Nothing.
			Case 1400
				puzzleCode = "H3!4#3%wh&<@7g956A6f78C2$14A83!97@1%8962%6g4f13"
			Case 1401
				puzzleCode = "H9e5!6*3#?6i@9f59A6i2%5!2%u5jA1f96@16u#1*2!7!49"
			Case 1402
				puzzleCode = "H9$7!6g7o3%57A4g13@7g67ofz15#79@3e91A9#jpg8*9&j"
			Case 1403
				puzzleCode = "H1&9e5g7892%32A2!14@3&4k1f<65g69@3#uA2e5<8&1%2%21"
			Case 1404
				puzzleCode = "H1%5!8e6f1t79@2!86A97p#9f8g453lA7f86@6597$5g2!9f78"
			Case 1405
				puzzleCode = "H5g1#1$6!68159@2!79A9t7e8&5%869wA9&87@9s2f9!6!3g?"
			Case 1406
				puzzleCode = "H7f7!7f17t#uA1%95@4f1632f<69$v@6*86A2$5v7$5!1*95"
			Case 1407
				puzzleCode = "H6#2&8!97t#43A9e?@7&3j7e21xg97@5fvA6*r85*8g9f16"
			Case 1408
				puzzleCode = "H8e6g6*6!764u@3#21A<65$8&2g98j1A9*51@zpe9!1*8*72"
			Case 1409
				puzzleCode = "H1e9$8*4g7j61@2e78A8795&4!7&i864A1#97@1,6e8$2%7!52"
			Case 1410
				puzzleCode = "Ij@49@u8%14@2f1#79A785p&y9n6A8g3!17@4#4?9@89@1&"
			Case 1411
				puzzleCode = "I21A3!94fj6e2!3a084879!78A6e7694A67f2$,7#53!<A3!"
			Case 1412
				puzzleCode = "H8g3%1*1597#98A8%13@7f54m!9v6#?@9&,A2$r21e1e1ex"
			Case 1413
				puzzleCode = "H1%4!7&4go5z@3gpA2176e8*3ej869A1%93@it*5!2*1#13"
			Case 1414
				puzzleCode = "H3!4#8*4o8*pA6*75@9e6497#7965f61@8*14A8&15n$4#5#91"
			Case 1415
				puzzleCode = "H9%3#9f3#9pw@1g94A1754&6g6$98743A9e21@7162f7g9*1el"
			Case 1416
				puzzleCode = "H1e9*8%4982&69A6f79@3!4q2&i65*p@2!?A9f9614f6*7!15"
			Case 1417
				puzzleCode = "H5!5*4*93<f89A5gp@3!3215f9581&o@7!96A9&9876!3g4$95"
			Case 1418
				puzzleCode = "J4!63!5o$81#9*5pB6f971Aif59B59f2!32!593f21*n@"
			Case 1419
				puzzleCode = "H9&57B3!h497@7g3k4@s1%4!5gl98@h5$83@k98!68B9$79"
			Case 1420
				puzzleCode = "H9%1$4g6m9e57A9&?@3!8179%6k7f81@4!21A2$8y6g4g6g58"
			Case 1421
				puzzleCode = "H3#8*6#8g6o13@3!17Azo&6!1*,9<A1#<@u57&7f1*8g49"
			Case 1422
				puzzleCode = "H1$2*1*9fi3n@9*21A5698%9*2*4t59A2!78@3n5!6f2!2$21"
			Case 1423
				puzzleCode = "H8&5!9$1#89172@1#kA74<e9e9f64n1A1$15@hu*2%9*1#79"
			Case 1424
				puzzleCode = "H9%9&1e8s1#49A1e95@3!8x3*ns!69@6!79A1#6815g2$9#14"
			Case 1425
				puzzleCode = "H9f6g4$4!8v52@5g87A56z*1%1#63m1A9!u@m85g4g3g9*86"
			Case 1426
				puzzleCode = "H4$6g3&8gh7o@5g21A1782&5#3%15o4A1$<@16s%4f3g4#<"
			Case 1427
				puzzleCode = "H7!1$1%69m4q1@7g76A98&152%653!2hA4g17@617k89%9e3!32"
			Case 1428
				puzzleCode = "H1*5g1#4963*91A2!76@9%z97#75o!?@3!69A3#6587g6g9#<"
			Case 1429
				puzzleCode = "H4g8*9$n73!vA9%78@2g5j6g1459f58@6g79A1$ij$3f2%91"
			Case 1430
				puzzleCode = "H3!8g1#9t7#98A7e68@5!o84*87o$79@9$78A2f7562g1&9f87"
			Case 1431
				puzzleCode = "H79B1$1eh74gsj91Bj@jA68@98B79832&z17g3!21Bh"
			Case 1432
				puzzleCode = "H6!5g6g9e945<@2!pA8s4&2$9f95782A1e51@1568g4!3g3fq"
			Case 1433
				puzzleCode = "H4$7&2%1f91543@5!98A89v$2!9*6m43A2$15@9214$1&6!8*79"
			Case 1434
				puzzleCode = "H4g6!5f1675#79A1$79@8*h64#9<4e87@8!32A7&96he1g7%51"
			Case 1435
				puzzleCode = "H9e6$2%83m!98A1e95@5f8x3g9163e17@2!13A3%7o8%1e9f69"
			Case 1436
				puzzleCode = "H3%7%2e9153#74A8&96@5g52h&2159$59@2$zA1e9768!6$6e97"
			Case 1437
				puzzleCode = "H1$9*1$2f758o@1g16Ai85%2$5#3l74A3!98@32h*5!1e4f92"
			Case 1438
				puzzleCode = "H9!5!9f8561g<@2!5<A6#jC3!79Am$52@7!61s#8&7g89"
			Case 1439
				puzzleCode = "H1*2&6*4f3l81@9#17A21qf1$1$q4mA4#87@s81&6!4f9fw"
			Case 1440
				puzzleCode = "H4!4!9#9eo871@2!79A6832%1$9$95132A6$q@9681*2!7f6g79"
			Case 1441
				puzzleCode = "H5$9#1&8145$59A2&16@7&7659#5493f78@5fpA3#y65f9*1e93"
			Case 1442
				puzzleCode = "H3g1#5&2&658i@8*76Ap54f8g1#96871A1#76@6m5f3!9%8g52"
			Case 1443
				puzzleCode = "H8%4g4f7j1f67A3e95@8&o71$75if79@9&lA5!5u8*8*2!68"
			Case 1444
				puzzleCode = "H2&4#2%89v*98@8*5pA1$<C8g54A49*i@5#n93*9$6*89"
			Case 1445
				puzzleCode = "H6g9f7e8%6j98@7g13A91w$6e8&57682A2!?@vue9*9%4!59"
			Case 1446
				puzzleCode = "H5!5g1&7z2$79@7gh2A2!wC5!96A87%59@5#9671e1$2!79"
			Case 1447
				puzzleCode = "I49@97@6<ep#8&i7t@2%68C1$x@7?9f8*94&56p@q@8*"
			Case 1448
				puzzleCode = "H9%2e2$5!h795@6fzA1r5*7g2f761,A1#52@5768$6g9f6!h"
			Case 1449
				puzzleCode = "H1e2$8%79h%<A6g87@1*7613%5h4#21@6g16A1$z92*7%8g15"
			' In mode 8 this entry serves i = 1449, 2948 and 4447. The argument 1450 reaches it
			' outside mode 8. Inside mode 8 that argument returns Case 1451.
			Case 1450
				puzzleCode = "H3%8g8%<sf32A1$<@8!9,7e9w1e<@3!69A1&32i%2g5!78"
			Case 1451
				puzzleCode = "H1%6#9%6m5!78A9*78@3g4t5g2h3g68@4g62A3#q<g1e1*z"
			Case 1452
				puzzleCode = "H1&3#1*59j!86A6!89@9fk96fv69f51@5g79A2$8152%4#6g89"
			Case 1453
				puzzleCode = "H4!1e2%s56g98A9fp@1$9q4*54?f68@1%67A2&1497f3#3g97"
			Case 1454
				puzzleCode = "H5!7g7e8s9!89A1%p@8%2h4$qxfj@1#98A1*7?5!4#8&13"
			Case 1455
				puzzleCode = "H9%6f1e5i3#68A5#i@4&7,5!97p#86@4!79A9e6152*7g8&51"
			Case 1456
				puzzleCode = "H8!4!6!93mf15A1$13@9!56yg7816g?@6g78A8e9568#1#7%71"
			Case 1457
				puzzleCode = "H17A79$49@6k4@5!pA56o*6!9$7izA8&78@u<@9fh2A?"
			Case 1458
				puzzleCode = "H14B9#u@j83@75v3B64!21A5f659B9p62@5761@5!98B,"
			Case 1459
				puzzleCode = "H2$7f8&79<$79A6f<@1f6,5gl89!98@1#79A1eo58&2g6f95"
			Case 1460
				puzzleCode = "H79B9*61y$13A891532@p@95A<@<@796h3A2%k49!<B84"
			Case 1461
				puzzleCode = "H4!8*3#q72&75A9eo@8e49h*9h3#i@9*68A2*1798%1&9e72"
			Case 1462
				puzzleCode = "H1f1&3#3gt216@4e53A4i2$7g9*64h5A1$p@t49&2e9&1#p"
			Case 1463
				puzzleCode = "Hif21Aj$x52Aje89@61#vA8&897@6g,2A132gh6A3f597"
			Case 1464
				puzzleCode = "H2&4#7gp67%86A2e96@3%9761ekr!s@9f94A1#6n7e9$1$89"
			Case 1465
				puzzleCode = "H8%1e2%v72&57A8%59@4$8i3*2h5$49@7g52A2%6857%1&2%98"
			Case 1466
				puzzleCode = "HkAq@i4#h2A87%98@1$o4!<5&l@9&875A73f6h2@vA51"
			Case 1467
				puzzleCode = "H6f4g5!7gj583@1$59A9z1*8&3*r859A7g69@6h5g3!9$2fw"
			Case 1468
				puzzleCode = "H9e5f9$7!791w@?f93B6g32A9e<B3!984@15m%3g4f9#?"
			Case 1469
				puzzleCode = "H9&6!3g57u%87A2!61@1g8m4gj75$65@6g71A9e6945*1$7f89"
			Case 1470
				puzzleCode = "H2$1*2e5!u216@5!lA94pe9e7f4i32A1e87@9168*2!8g3!82"
			Case 1471
				puzzleCode = "H2$1e7g5!57962@7g86A4569$9f1#86<5A5!78@h97&3&2*5!79"
			Case 1472
				puzzleCode = "J1e93*214g61#4$678B9f157A43!jB96%3!i*6<e,#14@"
			Case 1473
				puzzleCode = "J7f71B4u68e67ie9*132@13A98@94f1f7432&q89mB2g<@"
			Case 1474
				puzzleCode = "Hr!wA49l8sB49*p@9f645#n5g98@1e513B1zlqA3#821"
			' The arguments 1474, 2973 and 4472 leave a remainder of 1474 and select this entry in
			' mode 8. With any other a0574 only 1475 does.
			Case 1475
				puzzleCode = "H1%6f5#3k4*13A1$16@3#51t%1r2e92@4g96A2!1687g9f5*85"
			Case 1476
				puzzleCode = "H1#3!7g2g4o85@5#93A7643f1$2%17z9A2%?@?68!6g6%6$v"
			Case 1477
				puzzleCode = "H8!2%7f9m3f21A8g21@1#8714g56m!t@1%59A9f7l5g2$9&97"
			Case 1478
				puzzleCode = "I81@96@u5f71$2$1to@5g15C6g21@87?g9*98e7<5@51@3%"
			Case 1479
				puzzleCode = "H8g3!5!6#951w@86*uB1&lA1e79B4*651@8521$2!9$5!98"
			Case 1480
				puzzleCode = "H5!2&8g9*h?7@8*jA1569$3!5gs9zA1#85@8654g1$9f1e89"
			Case 1481
				puzzleCode = "H9!3g9%7ek761@6!68Az57#2!1#1s92A7g15@8216$7f9!8e89"
			Case 1482
				puzzleCode = "H4e1&4gp79f15A1f62@2e6917e1745&89@2!oA5!7h2e9&9$z"
			Case 1483
				puzzleCode = "H5!3#1*9t4&49@2$5?A8g93C1#87Aygw@9#59h&8!8*97"
			Case 1484
				puzzleCode = "H1#5!3!l91$96A8g71@1$8i7&n73g89@2!kA7g7t9%2!8*13"
			Case 1485
				puzzleCode = "H5!2%1#9e5,89@9*21An93!8g1*58917A7&57@l14f6#5g2&94"
			Case 1486
				puzzleCode = "H9*8%6$1e65m1@2!79Ar57f5g2!5t67A5g98@q78&2&2$3g13"
			Case 1487
				puzzleCode = "H1&2&9%7fpz5@1#32A1789e1g4g79h4A3e?@63<%5!8g1#43"
			Case 1488
				puzzleCode = "H5f1%3g9$?917@4!15Auj*3f9e8j16A1#15@1,7e4!3g9#92"
			Case 1489
				puzzleCode = "IwA1e61$6sg7e758A8,g92A6f75<A51$5!917f13&78A4f"
			Case 1490
				puzzleCode = "J6*r#5v&89!9fz7B1&596Au&<B81#7g93*971&62!51@"
			Case 1491
				puzzleCode = "H6!5f8*9y1&pA9f74@8g2h9e6743e61@5!95A9f93h*3#6#98"
			Case 1492
				puzzleCode = "H5g1#9#1$93l1@4#15A9m8%4f6!i864A6e93@i32e1f4$4!75"
			Case 1493
				puzzleCode = "H4$9e4*i53#59A1fl@1&lzg3l7!71@9evA2e4?7e1*1*69"
			Case 1494
				puzzleCode = "H5g5#7&16y$pA2$i@8g4k6$9x1f51@5g97A8$7695$9f9e<"
			' A small negative argument does not wrap backwards into this part of the table. In
			' mode 8, i = -5 leaves -5 under Mod and becomes -4 after adding 1, so no Case matches
			' and the result is Nothing. This entry needs 1494 in mode 8, or 1495 otherwise.
			Case 1495
				puzzleCode = "H7f7f7&1#56,2@14f68B2%85A1*14B5go1@5n7g2!9f9e93"
			Case 1496
				puzzleCode = "H9$2$6#6<7e81A3g97@9*y15#5876$p@4f51A5!l79e7g5f89"
			Case 1497
				puzzleCode = "H2$1%6g3g614m@89#79B8e67A5*vB8&6m@4<9e9*1#4#86"
			' In mode 8 this entry answers i = 1497, 2996 and 4495. The argument -1500 does not
			' reach the end of the table: -1500 Mod 1499 = -1, which becomes 0 and matches
			' nothing.
			Case 1498
				puzzleCode = "I78@96@<7e13*7&7zo@1e15C3!71@i86#2!21%1753@21@8&"
			' This is the highest number the remapping can produce. When a0574 is 8, this Case
			' serves i = 1498 and i = 2997.
			Case 1499
				' The argument -1 does not reach this entry: in mode 8 it leaves -1, becomes 0 and
				' returns Nothing. Besides the inputs named above, 4496 also lands here in mode 8
				' (4496 - 2998 = 1498). With any other a0574, i = 1499 reaches it directly.
				puzzleCode = "H3g5!5g1e8s94@1#98A54s#6g1#978qA6#95@9t6#1$7!1%21"
			' This Case is reached only when a0574 is not 8 and i is 1500.
			Case 1500
				' The two modes never pick the same entry for the same argument in the range 1 to
				' 1498, because mode 8 adds one. At i = 1499 they differ too: mode 8 returns Case
				' 1's string, while any other a0574 returns Case 1499's.
				puzzleCode = "H1&4!2$4k9f51A9*97@9*6,8!76q!93@4!91A7f97re9e5f87"
		End Select
		' Assigning to the function name sets the return value. The String, or Nothing, goes back
		' typed as Object, so callers convert it themselves, which Option Strict Off allows to
		' happen implicitly.
		a0222 = puzzleCode
	End Function
	
End Class
End Namespace
