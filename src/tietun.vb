''' <summary>
''' Holds three public tables that stay at the Long default of zero until tietu_load fills them
''' from fixed literals; other code then reads them directly by index. tietu_n and tietu_big run
''' in parallel over indices 0 to 464, so entry i of one belongs with entry i of the other.
''' tietu_dds is a separate 128-slot block whose values all fit in a byte. Nothing here reads a
''' file or computes a value, so changing a texture means editing the matching lines in both
''' parallel arrays. The module has no other state, and repeating the load rewrites the same
''' values.
''' </summary>
Module tietun
    ''' <summary>
    ''' The upper bound of 464 gives 465 slots, 0 to 464. The loaded values rise strictly from
    ''' 217088 to 1664907264. For every i below 464, tietu_n(i) + tietu_big(i) never passes
    ''' tietu_n(i + 1), so the described ranges never overlap. Keep that order when editing. For
    ''' example, index 40 spans 165027840 + 33753232 = 198781072, which stops 3952 short of
    ''' tietu_n(41) = 198785024.
    ''' </summary>
    Public tietu_n(464) As Long
    ''' <summary>
    ''' Parallel to tietu_n with the same 465 slots; the value at i is the length paired with
    ''' tietu_n(i). Long is 64-bit, so a sum such as 1664907264 + 1048620 = 1665955884 for index
    ''' 464 cannot overflow. That largest end also stays below Integer.MaxValue, 2147483647.
    ''' </summary>
    Public tietu_big(464) As Long
    ''' <summary>
    ''' The upper bound of 127 gives exactly 128 slots, 0 to 127, and tietu_load assigns every
    ''' one. Each value lies between 0 and 255, so the block can be copied into bytes without
    ''' losing anything, even though it is declared as Long.
    ''' </summary>
    Public tietu_dds(127) As Long

    ''' <summary>
    ''' Writes every slot of the three arrays from literals, in the order tietu_dds, tietu_n,
    ''' tietu_big. That order does not matter, because no assignment reads another array. Until
    ''' the first call every slot is zero, so code that indexes these arrays earlier sees zero
    ''' offsets and zero lengths. The function takes no input and cannot fail on data; a
    ''' repeated call simply writes identical values again.
    ''' </summary>
    Public Function tietu_load() As Boolean
        ' The header block is written slot by slot from index 0 upward with no gaps, so its
        ' layout is purely positional. Moving a value to another index changes the header that
        ' readers get, and the count must stay at 128 to match the declared bound.
        tietu_dds(0) = 68
        tietu_dds(1) = 68
        tietu_dds(2) = 83
        tietu_dds(3) = 32
        tietu_dds(4) = 124
        tietu_dds(5) = 0
        tietu_dds(6) = 0
        tietu_dds(7) = 0
        tietu_dds(8) = 7
        tietu_dds(9) = 16
        tietu_dds(10) = 8
        tietu_dds(11) = 0
        tietu_dds(12) = 0
        tietu_dds(13) = 4
        tietu_dds(14) = 0
        tietu_dds(15) = 0
        tietu_dds(16) = 0
        tietu_dds(17) = 2
        tietu_dds(18) = 0
        tietu_dds(19) = 0
        tietu_dds(20) = 0
        tietu_dds(21) = 0
        tietu_dds(22) = 8
        tietu_dds(23) = 0
        tietu_dds(24) = 0
        tietu_dds(25) = 0
        tietu_dds(26) = 0
        tietu_dds(27) = 0
        tietu_dds(28) = 0
        tietu_dds(29) = 0
        tietu_dds(30) = 0
        tietu_dds(31) = 0
        tietu_dds(32) = 0
        tietu_dds(33) = 0
        tietu_dds(34) = 0
        tietu_dds(35) = 0
        tietu_dds(36) = 0
        tietu_dds(37) = 0
        tietu_dds(38) = 0
        tietu_dds(39) = 0
        tietu_dds(40) = 0
        tietu_dds(41) = 0
        tietu_dds(42) = 0
        tietu_dds(43) = 0
        tietu_dds(44) = 0
        tietu_dds(45) = 0
        tietu_dds(46) = 0
        tietu_dds(47) = 0
        tietu_dds(48) = 0
        tietu_dds(49) = 0
        tietu_dds(50) = 0
        tietu_dds(51) = 0
        tietu_dds(52) = 0
        tietu_dds(53) = 0
        tietu_dds(54) = 0
        tietu_dds(55) = 0
        tietu_dds(56) = 0
        tietu_dds(57) = 0
        tietu_dds(58) = 0
        tietu_dds(59) = 0
        tietu_dds(60) = 0
        tietu_dds(61) = 0
        tietu_dds(62) = 0
        tietu_dds(63) = 0
        tietu_dds(64) = 0
        tietu_dds(65) = 0
        tietu_dds(66) = 0
        tietu_dds(67) = 0
        tietu_dds(68) = 0
        tietu_dds(69) = 0
        tietu_dds(70) = 0
        tietu_dds(71) = 0
        tietu_dds(72) = 0
        tietu_dds(73) = 0
        tietu_dds(74) = 0
        tietu_dds(75) = 0
        tietu_dds(76) = 32
        tietu_dds(77) = 0
        tietu_dds(78) = 0
        tietu_dds(79) = 0
        tietu_dds(80) = 4
        tietu_dds(81) = 0
        tietu_dds(82) = 0
        tietu_dds(83) = 0
        tietu_dds(84) = 68
        tietu_dds(85) = 88
        tietu_dds(86) = 84
        tietu_dds(87) = 53
        tietu_dds(88) = 0
        tietu_dds(89) = 2
        tietu_dds(90) = 0
        tietu_dds(91) = 0
        tietu_dds(92) = 0
        tietu_dds(93) = 0
        tietu_dds(94) = 0
        tietu_dds(95) = 0
        tietu_dds(96) = 0
        tietu_dds(97) = 0
        tietu_dds(98) = 0
        tietu_dds(99) = 0
        tietu_dds(100) = 0
        tietu_dds(101) = 0
        tietu_dds(102) = 0
        tietu_dds(103) = 0
        tietu_dds(104) = 0
        tietu_dds(105) = 0
        tietu_dds(106) = 0
        tietu_dds(107) = 0
        tietu_dds(108) = 0
        tietu_dds(109) = 16
        tietu_dds(110) = 0
        tietu_dds(111) = 0
        tietu_dds(112) = 0
        tietu_dds(113) = 0
        tietu_dds(114) = 0
        tietu_dds(115) = 0
        tietu_dds(116) = 68
        tietu_dds(117) = 68
        tietu_dds(118) = 83
        tietu_dds(119) = 88
        ' Indices 120 to 127 finish the block, so after the load no slot of tietu_dds is left
        ' at its zero default.
        tietu_dds(120) = 255
        tietu_dds(121) = 255
        tietu_dds(122) = 255
        tietu_dds(123) = 255
        tietu_dds(124) = 255
        tietu_dds(125) = 255
        tietu_dds(126) = 255
        tietu_dds(127) = 255
        ' The offset table begins here. Even the first entry does not start at zero, and its
        ' paired length of 65580 ends it at 282668, far below the next offset of 8675328.
        tietu_n(0) = 217088
        tietu_n(1) = 8675328
        tietu_n(2) = 25473024
        tietu_n(3) = 25606144
        tietu_n(4) = 45008896
        tietu_n(5) = 58972160
        tietu_n(6) = 86237184
        tietu_n(7) = 137660416
        tietu_n(8) = 153606144
        tietu_n(9) = 155826176
        tietu_n(10) = 158744576
        ' From index 11 to 36 the offsets climb by a fixed 67584 each; for index 12, 158877696
        ' + 67584 = 158945280. Their lengths in tietu_big are all 65580, which leaves 2004
        ' spare before each next start.
        tietu_n(11) = 158877696
        tietu_n(12) = 158945280
        tietu_n(13) = 159012864
        tietu_n(14) = 159080448
        tietu_n(15) = 159148032
        tietu_n(16) = 159215616
        tietu_n(17) = 159283200
        tietu_n(18) = 159350784
        tietu_n(19) = 159418368
        tietu_n(20) = 159485952
        tietu_n(21) = 159553536
        tietu_n(22) = 159621120
        tietu_n(23) = 159688704
        tietu_n(24) = 159756288
        tietu_n(25) = 159823872
        tietu_n(26) = 159891456
        tietu_n(27) = 159959040
        tietu_n(28) = 160026624
        tietu_n(29) = 160094208
        tietu_n(30) = 160161792
        tietu_n(31) = 160229376
        tietu_n(32) = 160296960
        tietu_n(33) = 160364544
        tietu_n(34) = 160432128
        tietu_n(35) = 160499712
        tietu_n(36) = 160567296
        ' Index 37 breaks the fixed step. The run before it ends at 160567296 + 65580 =
        ' 160632876, and the next offset, 160696320, leaves a wider gap than the 2004 inside
        ' the run.
        tietu_n(37) = 160696320
        tietu_n(38) = 162334720
        tietu_n(39) = 164040704
        tietu_n(40) = 165027840
        tietu_n(41) = 198785024
        tietu_n(42) = 205606912
        tietu_n(43) = 209477632
        tietu_n(44) = 216174592
        tietu_n(45) = 216707072
        tietu_n(46) = 230713344
        tietu_n(47) = 231266304
        tietu_n(48) = 236691456
        tietu_n(49) = 242253824
        tietu_n(50) = 247228416
        tietu_n(51) = 250638336
        tietu_n(52) = 286568448
        tietu_n(53) = 290181120
        tietu_n(54) = 292675584
        tietu_n(55) = 293564416
        ' Indices 56 to 80 advance by 526336 each, for example 328697856 - 328171520. Entries
        ' 56 to 79 all have length 524332, which again leaves 2004 before the next start.
        tietu_n(56) = 328171520
        tietu_n(57) = 328697856
        tietu_n(58) = 329224192
        tietu_n(59) = 329750528
        tietu_n(60) = 330276864
        tietu_n(61) = 330803200
        tietu_n(62) = 331329536
        tietu_n(63) = 331855872
        tietu_n(64) = 332382208
        tietu_n(65) = 332908544
        tietu_n(66) = 333434880
        tietu_n(67) = 333961216
        tietu_n(68) = 334487552
        tietu_n(69) = 335013888
        tietu_n(70) = 335540224
        tietu_n(71) = 336066560
        tietu_n(72) = 336592896
        tietu_n(73) = 337119232
        tietu_n(74) = 337645568
        tietu_n(75) = 338171904
        tietu_n(76) = 338698240
        tietu_n(77) = 339224576
        tietu_n(78) = 339750912
        tietu_n(79) = 340277248
        tietu_n(80) = 340803584
        ' Indices 80 to 104 step by 264192, which matches the repeated length 262188 plus the
        ' same 2004 gap. The step changes to 1050624 between 104 and 105 because index 104
        ' carries the larger length 1048620.
        tietu_n(81) = 341067776
        tietu_n(82) = 341331968
        tietu_n(83) = 341596160
        tietu_n(84) = 341860352
        tietu_n(85) = 342124544
        tietu_n(86) = 342388736
        tietu_n(87) = 342652928
        tietu_n(88) = 342917120
        tietu_n(89) = 343181312
        tietu_n(90) = 343445504
        tietu_n(91) = 343709696
        tietu_n(92) = 343973888
        tietu_n(93) = 344238080
        tietu_n(94) = 344502272
        tietu_n(95) = 344766464
        tietu_n(96) = 345030656
        tietu_n(97) = 345294848
        tietu_n(98) = 345559040
        tietu_n(99) = 345823232
        tietu_n(100) = 346087424
        tietu_n(101) = 346351616
        tietu_n(102) = 346615808
        tietu_n(103) = 346880000
        tietu_n(104) = 347144192
        tietu_n(105) = 348194816
        ' From 105 through 131 each offset is 2099200 above the last, for example 350294016 -
        ' 348194816, and each pairs with a length of 2097196.
        tietu_n(106) = 350294016
        tietu_n(107) = 352393216
        tietu_n(108) = 354492416
        tietu_n(109) = 356591616
        tietu_n(110) = 358690816
        tietu_n(111) = 360790016
        tietu_n(112) = 362889216
        tietu_n(113) = 364988416
        tietu_n(114) = 367087616
        tietu_n(115) = 369186816
        tietu_n(116) = 371286016
        tietu_n(117) = 373385216
        tietu_n(118) = 375484416
        tietu_n(119) = 377583616
        tietu_n(120) = 379682816
        tietu_n(121) = 381782016
        tietu_n(122) = 383881216
        tietu_n(123) = 385980416
        tietu_n(124) = 388079616
        tietu_n(125) = 390178816
        tietu_n(126) = 392278016
        tietu_n(127) = 394377216
        tietu_n(128) = 396476416
        tietu_n(129) = 398575616
        tietu_n(130) = 400674816
        tietu_n(131) = 402774016
        ' Indices 131 to 156 step by 337920. Their lengths of 337164 leave a gap of 756,
        ' smaller than the 2004 found in the other fixed-step runs, so slack between entries
        ' is not constant.
        tietu_n(132) = 403111936
        tietu_n(133) = 403449856
        tietu_n(134) = 403787776
        tietu_n(135) = 404125696
        tietu_n(136) = 404463616
        tietu_n(137) = 404801536
        tietu_n(138) = 405139456
        tietu_n(139) = 405477376
        tietu_n(140) = 405815296
        tietu_n(141) = 406153216
        tietu_n(142) = 406491136
        tietu_n(143) = 406829056
        tietu_n(144) = 407166976
        tietu_n(145) = 407504896
        tietu_n(146) = 407842816
        tietu_n(147) = 408180736
        tietu_n(148) = 408518656
        tietu_n(149) = 408856576
        tietu_n(150) = 409194496
        tietu_n(151) = 409532416
        tietu_n(152) = 409870336
        tietu_n(153) = 410208256
        tietu_n(154) = 410546176
        tietu_n(155) = 410884096
        tietu_n(156) = 411222016
        ' Indices 157 to 182 return to the 526336 step, with lengths of 524332 for 157 to 181,
        ' the same pattern as 56 to 80.
        tietu_n(157) = 411748352
        tietu_n(158) = 412274688
        tietu_n(159) = 412801024
        tietu_n(160) = 413327360
        tietu_n(161) = 413853696
        tietu_n(162) = 414380032
        tietu_n(163) = 414906368
        tietu_n(164) = 415432704
        tietu_n(165) = 415959040
        tietu_n(166) = 416485376
        tietu_n(167) = 417011712
        tietu_n(168) = 417538048
        tietu_n(169) = 418064384
        tietu_n(170) = 418590720
        tietu_n(171) = 419117056
        tietu_n(172) = 419643392
        tietu_n(173) = 420169728
        tietu_n(174) = 420696064
        tietu_n(175) = 421222400
        tietu_n(176) = 421748736
        tietu_n(177) = 422275072
        tietu_n(178) = 422801408
        tietu_n(179) = 423327744
        tietu_n(180) = 423854080
        tietu_n(181) = 424380416
        ' Index 182 sits 479858688 - 424380416 = 55478272 past index 181, far more than the
        ' 524332 length at 181. Gaps between ranges are therefore not uniform, and a position
        ' cannot be worked out from its neighbours; it must be read from the table.
        tietu_n(182) = 479858688
        ' Index 183 spans 483825664 to 483825664 + 18400000 = 502225664, which ends just 1280
        ' short of index 184.
        tietu_n(183) = 483825664
        tietu_n(184) = 502226944
        tietu_n(185) = 508493824
        ' From 185 to 211 the steps vary among 3295232, 3426304 and 3688448, each just above
        ' the matching length of 3293488, 3424560 or 3686704. For example, index 198 steps
        ' 3688448 to index 199 and has length 3686704.
        tietu_n(186) = 511920128
        tietu_n(187) = 515346432
        tietu_n(188) = 518772736
        tietu_n(189) = 522067968
        tietu_n(190) = 525494272
        tietu_n(191) = 528920576
        tietu_n(192) = 532346880
        tietu_n(193) = 535773184
        tietu_n(194) = 539199488
        tietu_n(195) = 542625792
        tietu_n(196) = 545921024
        tietu_n(197) = 549216256
        tietu_n(198) = 552642560
        tietu_n(199) = 556331008
        tietu_n(200) = 559757312
        tietu_n(201) = 563183616
        tietu_n(202) = 566872064
        tietu_n(203) = 570298368
        tietu_n(204) = 573724672
        tietu_n(205) = 577413120
        tietu_n(206) = 581101568
        tietu_n(207) = 584396800
        tietu_n(208) = 587823104
        tietu_n(209) = 591249408
        tietu_n(210) = 594675712
        tietu_n(211) = 598237184
        ' From 211 to 297 the offsets step by 264192 in the longest evenly spaced run of the
        ' table, with lengths of 262188 through index 296.
        tietu_n(212) = 598501376
        tietu_n(213) = 598765568
        tietu_n(214) = 599029760
        tietu_n(215) = 599293952
        tietu_n(216) = 599558144
        tietu_n(217) = 599822336
        tietu_n(218) = 600086528
        tietu_n(219) = 600350720
        tietu_n(220) = 600614912
        tietu_n(221) = 600879104
        tietu_n(222) = 601143296
        tietu_n(223) = 601407488
        tietu_n(224) = 601671680
        tietu_n(225) = 601935872
        tietu_n(226) = 602200064
        tietu_n(227) = 602464256
        tietu_n(228) = 602728448
        tietu_n(229) = 602992640
        tietu_n(230) = 603256832
        tietu_n(231) = 603521024
        tietu_n(232) = 603785216
        tietu_n(233) = 604049408
        tietu_n(234) = 604313600
        tietu_n(235) = 604577792
        tietu_n(236) = 604841984
        tietu_n(237) = 605106176
        tietu_n(238) = 605370368
        tietu_n(239) = 605634560
        tietu_n(240) = 605898752
        tietu_n(241) = 606162944
        tietu_n(242) = 606427136
        tietu_n(243) = 606691328
        tietu_n(244) = 606955520
        tietu_n(245) = 607219712
        tietu_n(246) = 607483904
        tietu_n(247) = 607748096
        tietu_n(248) = 608012288
        tietu_n(249) = 608276480
        tietu_n(250) = 608540672
        tietu_n(251) = 608804864
        tietu_n(252) = 609069056
        tietu_n(253) = 609333248
        tietu_n(254) = 609597440
        tietu_n(255) = 609861632
        tietu_n(256) = 610125824
        tietu_n(257) = 610390016
        tietu_n(258) = 610654208
        tietu_n(259) = 610918400
        tietu_n(260) = 611182592
        tietu_n(261) = 611446784
        tietu_n(262) = 611710976
        tietu_n(263) = 611975168
        tietu_n(264) = 612239360
        tietu_n(265) = 612503552
        tietu_n(266) = 612767744
        tietu_n(267) = 613031936
        tietu_n(268) = 613296128
        tietu_n(269) = 613560320
        tietu_n(270) = 613824512
        tietu_n(271) = 614088704
        tietu_n(272) = 614352896
        tietu_n(273) = 614617088
        tietu_n(274) = 614881280
        tietu_n(275) = 615145472
        tietu_n(276) = 615409664
        tietu_n(277) = 615673856
        tietu_n(278) = 615938048
        tietu_n(279) = 616202240
        tietu_n(280) = 616466432
        tietu_n(281) = 616730624
        tietu_n(282) = 616994816
        tietu_n(283) = 617259008
        tietu_n(284) = 617523200
        tietu_n(285) = 617787392
        tietu_n(286) = 618051584
        tietu_n(287) = 618315776
        tietu_n(288) = 618579968
        tietu_n(289) = 618844160
        tietu_n(290) = 619108352
        tietu_n(291) = 619372544
        tietu_n(292) = 619636736
        tietu_n(293) = 619900928
        tietu_n(294) = 620165120
        tietu_n(295) = 620429312
        tietu_n(296) = 620693504
        ' After 296 the step widens to 2297856, more than eight times the 262188 length at
        ' 296.
        tietu_n(297) = 622991360
        tietu_n(298) = 623955968
        tietu_n(299) = 624691200
        tietu_n(300) = 625428480
        ' From 298 to 326 the offsets no longer step evenly; the differences range from 686080
        ' to 741376. Each still exceeds the shared length 524332, so the ranges stay apart.
        tietu_n(301) = 626151424
        tietu_n(302) = 626860032
        tietu_n(303) = 627578880
        tietu_n(304) = 628279296
        tietu_n(305) = 628985856
        tietu_n(306) = 629680128
        tietu_n(307) = 630388736
        tietu_n(308) = 631097344
        tietu_n(309) = 631838720
        tietu_n(310) = 632524800
        tietu_n(311) = 633229312
        tietu_n(312) = 633933824
        tietu_n(313) = 634648576
        tietu_n(314) = 635351040
        tietu_n(315) = 636061696
        tietu_n(316) = 636766208
        tietu_n(317) = 637474816
        tietu_n(318) = 638181376
        tietu_n(319) = 638889984
        tietu_n(320) = 639606784
        tietu_n(321) = 640313344
        tietu_n(322) = 641015808
        tietu_n(323) = 641734656
        tietu_n(324) = 642430976
        tietu_n(325) = 643131392
        tietu_n(326) = 643829760
        ' From 326 to 349 the lengths are 2621628, and the steps range from 2674688 to
        ' 2762752. At index 327, for example, 649340928 - 646586368 = 2754560.
        tietu_n(327) = 646586368
        tietu_n(328) = 649340928
        tietu_n(329) = 652097536
        tietu_n(330) = 654852096
        tietu_n(331) = 657602560
        tietu_n(332) = 660365312
        tietu_n(333) = 663050240
        tietu_n(334) = 665733120
        tietu_n(335) = 668413952
        tietu_n(336) = 671105024
        tietu_n(337) = 673794048
        tietu_n(338) = 676468736
        tietu_n(339) = 679145472
        tietu_n(340) = 681822208
        tietu_n(341) = 684498944
        tietu_n(342) = 687173632
        tietu_n(343) = 689854464
        tietu_n(344) = 692531200
        tietu_n(345) = 695216128
        tietu_n(346) = 697905152
        tietu_n(347) = 700600320
        tietu_n(348) = 703289344
        ' Indices 349 to 351 break the repeated 2621628 length with 2097308, 2359468 and
        ' 1835148, and 352 and 353 then return to it.
        tietu_n(349) = 705974272
        tietu_n(350) = 708182016
        tietu_n(351) = 710643712
        tietu_n(352) = 712570880
        tietu_n(353) = 715298816
        ' Index 354 has length 1048668, yet the next offset lies 55986176 further on, another
        ' large span between ranges.
        tietu_n(354) = 718022656
        ' From 355 onward the lengths drop to tens of thousands and the steps shrink to match.
        ' For index 355, 774053888 - 774008832 = 45056, against a length of 32828.
        tietu_n(355) = 774008832
        tietu_n(356) = 774053888
        tietu_n(357) = 774103040
        tietu_n(358) = 774150144
        tietu_n(359) = 774201344
        tietu_n(360) = 774250496
        tietu_n(361) = 774299648
        tietu_n(362) = 774352896
        tietu_n(363) = 774404096
        tietu_n(364) = 774447104
        tietu_n(365) = 774492160
        tietu_n(366) = 774541312
        tietu_n(367) = 774594560
        tietu_n(368) = 774637568
        tietu_n(369) = 774680576
        tietu_n(370) = 774725632
        tietu_n(371) = 774772736
        tietu_n(372) = 774819840
        tietu_n(373) = 774868992
        tietu_n(374) = 774922240
        tietu_n(375) = 774973440
        tietu_n(376) = 775018496
        tietu_n(377) = 775065600
        tietu_n(378) = 775110656
        tietu_n(379) = 775165952
        ' Indices 379 to 382 step by 155648, enough for their 131132 lengths. Index 383 then
        ' steps by only 45056 again, since its length falls back to 32828.
        tietu_n(380) = 775319552
        tietu_n(381) = 775475200
        tietu_n(382) = 775630848
        tietu_n(383) = 775786496
        tietu_n(384) = 775831552
        tietu_n(385) = 775878656
        tietu_n(386) = 775929856
        tietu_n(387) = 775985152
        tietu_n(388) = 776032256
        tietu_n(389) = 776079360
        tietu_n(390) = 776132608
        tietu_n(391) = 776185856
        ' Indices 391 to 394 carry length 65596, with steps of 75776, plus 79872 from 394, so
        ' each still leaves room before the next start.
        tietu_n(392) = 776261632
        tietu_n(393) = 776337408
        tietu_n(394) = 776413184
        tietu_n(395) = 776493056
        tietu_n(396) = 776538112
        tietu_n(397) = 776583168
        tietu_n(398) = 776630272
        tietu_n(399) = 776677376
        tietu_n(400) = 776722432
        tietu_n(401) = 776769536
        tietu_n(402) = 776816640
        tietu_n(403) = 776884224
        tietu_n(404) = 776960000
        tietu_n(405) = 777039872
        tietu_n(406) = 777119744
        tietu_n(407) = 777201664
        tietu_n(408) = 777261056
        tietu_n(409) = 777318400
        tietu_n(410) = 777375744
        tietu_n(411) = 777439232
        tietu_n(412) = 777486336
        tietu_n(413) = 777537536
        tietu_n(414) = 777586688
        tietu_n(415) = 777639936
        ' Indices 415 to 422 all have length 65596, and their steps run from 75776 to 90112.
        tietu_n(416) = 777715712
        tietu_n(417) = 777795584
        tietu_n(418) = 777879552
        tietu_n(419) = 777969664
        tietu_n(420) = 778053632
        tietu_n(421) = 778141696
        tietu_n(422) = 778229760
        tietu_n(423) = 778317824
        tietu_n(424) = 778377216
        tietu_n(425) = 778436608
        tietu_n(426) = 778496000
        tietu_n(427) = 778549248
        tietu_n(428) = 778596352
        tietu_n(429) = 778641408
        tietu_n(430) = 778690560
        tietu_n(431) = 778745856
        tietu_n(432) = 778792960
        tietu_n(433) = 778842112
        tietu_n(434) = 778891264
        tietu_n(435) = 778944512
        tietu_n(436) = 778989568
        tietu_n(437) = 779038720
        tietu_n(438) = 779091968
        tietu_n(439) = 779145216
        tietu_n(440) = 779192320
        tietu_n(441) = 779239424
        tietu_n(442) = 779288576
        tietu_n(443) = 779337728
        tietu_n(444) = 779415552
        tietu_n(445) = 779499520
        tietu_n(446) = 779585536
        tietu_n(447) = 779696128
        tietu_n(448) = 779749376
        tietu_n(449) = 779810816
        tietu_n(450) = 779878400
        tietu_n(451) = 779943936
        ' Index 451 has length 20540 and 452 to 454 have 41020. Their steps of 38912, 63488,
        ' 65536 and 57344 each cover the paired length.
        tietu_n(452) = 779982848
        tietu_n(453) = 780046336
        tietu_n(454) = 780111872
        tietu_n(455) = 780169216
        tietu_n(456) = 780212224
        tietu_n(457) = 780255232
        tietu_n(458) = 780300288
        ' The step into 459 is 591872, much wider than the 32828 length at 458.
        tietu_n(459) = 780892160
        tietu_n(460) = 780941312
        tietu_n(461) = 780990464
        tietu_n(462) = 781037568
        ' Index 463 jumps from 781037568 to 1663856640, a gap of 882819072 and the largest in
        ' the table. Index 464 then follows 1050624 later.
        tietu_n(463) = 1663856640
        tietu_n(464) = 1664907264
        ' The length table starts here, written in the same index order as tietu_n, so each
        ' line below pairs with the offset of the same index. The first three lengths, 65580,
        ' 16428 and 131116, sit well inside the spans to their next offsets. Index 1's span of
        ' 16797696 is about a thousand times its length.
        tietu_big(0) = 65580
        tietu_big(1) = 16428
        tietu_big(2) = 131116
        ' Index 3 is a tight fit: 19401052 against a span of 45008896 - 25606144 = 19402752
        ' leaves only 1700.
        tietu_big(3) = 19401052
        tietu_big(4) = 13961616
        tietu_big(5) = 27264448
        ' Index 6's 51421744 is the largest length in the table. Its span of 51423232 leaves
        ' just 1488.
        tietu_big(6) = 51421744
        tietu_big(7) = 15945056
        tietu_big(8) = 2219424
        tietu_big(9) = 2916688
        tietu_big(10) = 131116
        tietu_big(11) = 65580
        tietu_big(12) = 65580
        tietu_big(13) = 65580
        tietu_big(14) = 65580
        tietu_big(15) = 65580
        tietu_big(16) = 65580
        tietu_big(17) = 65580
        tietu_big(18) = 65580
        tietu_big(19) = 65580
        tietu_big(20) = 65580
        tietu_big(21) = 65580
        tietu_big(22) = 65580
        tietu_big(23) = 65580
        tietu_big(24) = 65580
        tietu_big(25) = 65580
        tietu_big(26) = 65580
        tietu_big(27) = 65580
        tietu_big(28) = 65580
        tietu_big(29) = 65580
        tietu_big(30) = 65580
        tietu_big(31) = 65580
        tietu_big(32) = 65580
        tietu_big(33) = 65580
        tietu_big(34) = 65580
        tietu_big(35) = 65580
        tietu_big(36) = 65580
        ' Lengths from 37 to 55 are individual values rather than repeats, so each has to be
        ' kept consistent with its own offset. Indices 47 and 48 are the only adjacent pair
        ' here that share a value, 5424048.
        tietu_big(37) = 1637600
        tietu_big(38) = 1705408
        tietu_big(39) = 983904
        tietu_big(40) = 33753232
        tietu_big(41) = 6821584
        tietu_big(42) = 3869648
        tietu_big(43) = 6696544
        ' Index 44 has 524324, eight less than the 524332 used from index 56 on. Its span of
        ' 532480 leaves 8156.
        tietu_big(44) = 524324
        tietu_big(45) = 14005008
        tietu_big(46) = 551632
        tietu_big(47) = 5424048
        tietu_big(48) = 5424048
        tietu_big(49) = 4973984
        tietu_big(50) = 3409344
        tietu_big(51) = 35929456
        tietu_big(52) = 3610656
        tietu_big(53) = 2492512
        tietu_big(54) = 887776
        tietu_big(55) = 34605936
        tietu_big(56) = 524332
        tietu_big(57) = 524332
        tietu_big(58) = 524332
        tietu_big(59) = 524332
        tietu_big(60) = 524332
        tietu_big(61) = 524332
        tietu_big(62) = 524332
        tietu_big(63) = 524332
        tietu_big(64) = 524332
        tietu_big(65) = 524332
        tietu_big(66) = 524332
        tietu_big(67) = 524332
        tietu_big(68) = 524332
        tietu_big(69) = 524332
        tietu_big(70) = 524332
        tietu_big(71) = 524332
        tietu_big(72) = 524332
        tietu_big(73) = 524332
        tietu_big(74) = 524332
        tietu_big(75) = 524332
        tietu_big(76) = 524332
        tietu_big(77) = 524332
        tietu_big(78) = 524332
        tietu_big(79) = 524332
        ' The switch from 524332 to 262188 at index 80 lines up with the offset step changing
        ' from 526336 to 264192 between 80 and 81.
        tietu_big(80) = 262188
        tietu_big(81) = 262188
        tietu_big(82) = 262188
        tietu_big(83) = 262188
        tietu_big(84) = 262188
        tietu_big(85) = 262188
        tietu_big(86) = 262188
        tietu_big(87) = 262188
        tietu_big(88) = 262188
        tietu_big(89) = 262188
        tietu_big(90) = 262188
        tietu_big(91) = 262188
        tietu_big(92) = 262188
        tietu_big(93) = 262188
        tietu_big(94) = 262188
        tietu_big(95) = 262188
        tietu_big(96) = 262188
        tietu_big(97) = 262188
        tietu_big(98) = 262188
        tietu_big(99) = 262188
        tietu_big(100) = 262188
        tietu_big(101) = 262188
        tietu_big(102) = 262188
        tietu_big(103) = 262188
        ' Index 104 alone in this stretch has 1048620, the same value as the last two entries,
        ' 463 and 464. Index 104 and index 463 each have a span of 1050624 to the next offset.
        tietu_big(104) = 1048620
        tietu_big(105) = 2097196
        tietu_big(106) = 2097196
        tietu_big(107) = 2097196
        tietu_big(108) = 2097196
        tietu_big(109) = 2097196
        tietu_big(110) = 2097196
        tietu_big(111) = 2097196
        tietu_big(112) = 2097196
        tietu_big(113) = 2097196
        tietu_big(114) = 2097196
        tietu_big(115) = 2097196
        tietu_big(116) = 2097196
        tietu_big(117) = 2097196
        tietu_big(118) = 2097196
        tietu_big(119) = 2097196
        tietu_big(120) = 2097196
        tietu_big(121) = 2097196
        tietu_big(122) = 2097196
        tietu_big(123) = 2097196
        tietu_big(124) = 2097196
        tietu_big(125) = 2097196
        tietu_big(126) = 2097196
        tietu_big(127) = 2097196
        tietu_big(128) = 2097196
        tietu_big(129) = 2097196
        tietu_big(130) = 2097196
        ' Length 337164 repeats from 131 to 155. Each slot is assigned on its own line, so
        ' changing one entry of such a run never updates the others.
        tietu_big(131) = 337164
        tietu_big(132) = 337164
        tietu_big(133) = 337164
        tietu_big(134) = 337164
        tietu_big(135) = 337164
        tietu_big(136) = 337164
        tietu_big(137) = 337164
        tietu_big(138) = 337164
        tietu_big(139) = 337164
        tietu_big(140) = 337164
        tietu_big(141) = 337164
        tietu_big(142) = 337164
        tietu_big(143) = 337164
        tietu_big(144) = 337164
        tietu_big(145) = 337164
        tietu_big(146) = 337164
        tietu_big(147) = 337164
        tietu_big(148) = 337164
        tietu_big(149) = 337164
        tietu_big(150) = 337164
        tietu_big(151) = 337164
        tietu_big(152) = 337164
        tietu_big(153) = 337164
        tietu_big(154) = 337164
        tietu_big(155) = 337164
        tietu_big(156) = 524332
        tietu_big(157) = 524332
        tietu_big(158) = 524332
        tietu_big(159) = 524332
        tietu_big(160) = 524332
        tietu_big(161) = 524332
        tietu_big(162) = 524332
        tietu_big(163) = 524332
        tietu_big(164) = 524332
        tietu_big(165) = 524332
        tietu_big(166) = 524332
        tietu_big(167) = 524332
        tietu_big(168) = 524332
        tietu_big(169) = 524332
        tietu_big(170) = 524332
        tietu_big(171) = 524332
        tietu_big(172) = 524332
        tietu_big(173) = 524332
        tietu_big(174) = 524332
        tietu_big(175) = 524332
        tietu_big(176) = 524332
        tietu_big(177) = 524332
        tietu_big(178) = 524332
        tietu_big(179) = 524332
        tietu_big(180) = 524332
        tietu_big(181) = 524332
        ' From 182 to 210 the lengths vary. Indices 182 to 184 each differ from one another,
        ' and 183's 18400000 is more than five times its neighbours, after which 3293488,
        ' 3424560 and 3686704 mix.
        tietu_big(182) = 3966892
        tietu_big(183) = 18400000
        tietu_big(184) = 3016156
        tietu_big(185) = 3424560
        tietu_big(186) = 3424560
        tietu_big(187) = 3424560
        tietu_big(188) = 3293488
        tietu_big(189) = 3424560
        tietu_big(190) = 3424560
        tietu_big(191) = 3424560
        tietu_big(192) = 3424560
        tietu_big(193) = 3424560
        tietu_big(194) = 3424560
        tietu_big(195) = 3293488
        tietu_big(196) = 3293488
        tietu_big(197) = 3424560
        tietu_big(198) = 3686704
        tietu_big(199) = 3424560
        tietu_big(200) = 3424560
        tietu_big(201) = 3686704
        tietu_big(202) = 3424560
        tietu_big(203) = 3424560
        tietu_big(204) = 3686704
        tietu_big(205) = 3686704
        tietu_big(206) = 3293488
        tietu_big(207) = 3424560
        tietu_big(208) = 3424560
        tietu_big(209) = 3424560
        tietu_big(210) = 3424560
        ' Length 262188 repeats for 86 entries, 211 to 296, the longest run of equal lengths
        ' in the table.
        tietu_big(211) = 262188
        tietu_big(212) = 262188
        tietu_big(213) = 262188
        tietu_big(214) = 262188
        tietu_big(215) = 262188
        tietu_big(216) = 262188
        tietu_big(217) = 262188
        tietu_big(218) = 262188
        tietu_big(219) = 262188
        tietu_big(220) = 262188
        tietu_big(221) = 262188
        tietu_big(222) = 262188
        tietu_big(223) = 262188
        tietu_big(224) = 262188
        tietu_big(225) = 262188
        tietu_big(226) = 262188
        tietu_big(227) = 262188
        tietu_big(228) = 262188
        tietu_big(229) = 262188
        tietu_big(230) = 262188
        tietu_big(231) = 262188
        tietu_big(232) = 262188
        tietu_big(233) = 262188
        tietu_big(234) = 262188
        tietu_big(235) = 262188
        tietu_big(236) = 262188
        tietu_big(237) = 262188
        tietu_big(238) = 262188
        tietu_big(239) = 262188
        tietu_big(240) = 262188
        tietu_big(241) = 262188
        tietu_big(242) = 262188
        tietu_big(243) = 262188
        tietu_big(244) = 262188
        tietu_big(245) = 262188
        tietu_big(246) = 262188
        tietu_big(247) = 262188
        tietu_big(248) = 262188
        tietu_big(249) = 262188
        tietu_big(250) = 262188
        tietu_big(251) = 262188
        tietu_big(252) = 262188
        tietu_big(253) = 262188
        tietu_big(254) = 262188
        tietu_big(255) = 262188
        tietu_big(256) = 262188
        tietu_big(257) = 262188
        tietu_big(258) = 262188
        tietu_big(259) = 262188
        tietu_big(260) = 262188
        tietu_big(261) = 262188
        tietu_big(262) = 262188
        tietu_big(263) = 262188
        tietu_big(264) = 262188
        tietu_big(265) = 262188
        tietu_big(266) = 262188
        tietu_big(267) = 262188
        tietu_big(268) = 262188
        tietu_big(269) = 262188
        tietu_big(270) = 262188
        tietu_big(271) = 262188
        tietu_big(272) = 262188
        tietu_big(273) = 262188
        tietu_big(274) = 262188
        tietu_big(275) = 262188
        tietu_big(276) = 262188
        tietu_big(277) = 262188
        tietu_big(278) = 262188
        tietu_big(279) = 262188
        tietu_big(280) = 262188
        tietu_big(281) = 262188
        tietu_big(282) = 262188
        tietu_big(283) = 262188
        tietu_big(284) = 262188
        tietu_big(285) = 262188
        tietu_big(286) = 262188
        tietu_big(287) = 262188
        tietu_big(288) = 262188
        tietu_big(289) = 262188
        tietu_big(290) = 262188
        tietu_big(291) = 262188
        tietu_big(292) = 262188
        tietu_big(293) = 262188
        tietu_big(294) = 262188
        tietu_big(295) = 262188
        tietu_big(296) = 262188
        ' Index 297's 917644 sits between two runs, and its span of 964608 leaves 46964.
        tietu_big(297) = 917644
        tietu_big(298) = 524332
        tietu_big(299) = 524332
        tietu_big(300) = 524332
        tietu_big(301) = 524332
        tietu_big(302) = 524332
        tietu_big(303) = 524332
        tietu_big(304) = 524332
        tietu_big(305) = 524332
        tietu_big(306) = 524332
        tietu_big(307) = 524332
        tietu_big(308) = 524332
        tietu_big(309) = 524332
        tietu_big(310) = 524332
        tietu_big(311) = 524332
        tietu_big(312) = 524332
        tietu_big(313) = 524332
        tietu_big(314) = 524332
        tietu_big(315) = 524332
        tietu_big(316) = 524332
        tietu_big(317) = 524332
        tietu_big(318) = 524332
        tietu_big(319) = 524332
        tietu_big(320) = 524332
        tietu_big(321) = 524332
        tietu_big(322) = 524332
        tietu_big(323) = 524332
        tietu_big(324) = 524332
        tietu_big(325) = 524332
        ' Length 2621628 covers 326 to 348 and again 352 and 353, so equal values need not be
        ' contiguous.
        tietu_big(326) = 2621628
        tietu_big(327) = 2621628
        tietu_big(328) = 2621628
        tietu_big(329) = 2621628
        tietu_big(330) = 2621628
        tietu_big(331) = 2621628
        tietu_big(332) = 2621628
        tietu_big(333) = 2621628
        tietu_big(334) = 2621628
        tietu_big(335) = 2621628
        tietu_big(336) = 2621628
        tietu_big(337) = 2621628
        tietu_big(338) = 2621628
        tietu_big(339) = 2621628
        tietu_big(340) = 2621628
        tietu_big(341) = 2621628
        tietu_big(342) = 2621628
        tietu_big(343) = 2621628
        tietu_big(344) = 2621628
        tietu_big(345) = 2621628
        tietu_big(346) = 2621628
        tietu_big(347) = 2621628
        tietu_big(348) = 2621628
        tietu_big(349) = 2097308
        tietu_big(350) = 2359468
        tietu_big(351) = 1835148
        tietu_big(352) = 2621628
        tietu_big(353) = 2621628
        tietu_big(354) = 1048668
        ' From here to the end 32828 is the most common length. It is interrupted by 131132 at
        ' 379 to 382 and by 65596 at 391 to 394, 403 to 406, 415 to 422 and 443 to 446.
        tietu_big(355) = 32828
        tietu_big(356) = 32828
        tietu_big(357) = 32828
        tietu_big(358) = 32828
        tietu_big(359) = 32828
        tietu_big(360) = 32828
        tietu_big(361) = 32828
        tietu_big(362) = 32828
        tietu_big(363) = 32828
        tietu_big(364) = 32828
        tietu_big(365) = 32828
        tietu_big(366) = 32828
        tietu_big(367) = 32828
        tietu_big(368) = 32828
        tietu_big(369) = 32828
        tietu_big(370) = 32828
        tietu_big(371) = 32828
        tietu_big(372) = 32828
        tietu_big(373) = 32828
        tietu_big(374) = 32828
        tietu_big(375) = 32828
        tietu_big(376) = 32828
        tietu_big(377) = 32828
        tietu_big(378) = 32828
        tietu_big(379) = 131132
        tietu_big(380) = 131132
        tietu_big(381) = 131132
        tietu_big(382) = 131132
        tietu_big(383) = 32828
        tietu_big(384) = 32828
        tietu_big(385) = 32828
        tietu_big(386) = 32828
        tietu_big(387) = 32828
        tietu_big(388) = 32828
        tietu_big(389) = 32828
        tietu_big(390) = 32828
        tietu_big(391) = 65596
        tietu_big(392) = 65596
        tietu_big(393) = 65596
        tietu_big(394) = 65596
        tietu_big(395) = 32828
        tietu_big(396) = 32828
        tietu_big(397) = 32828
        tietu_big(398) = 32828
        tietu_big(399) = 32828
        tietu_big(400) = 32828
        tietu_big(401) = 32828
        tietu_big(402) = 32828
        tietu_big(403) = 65596
        tietu_big(404) = 65596
        tietu_big(405) = 65596
        tietu_big(406) = 65596
        tietu_big(407) = 32828
        tietu_big(408) = 32828
        tietu_big(409) = 32828
        tietu_big(410) = 32828
        tietu_big(411) = 32828
        tietu_big(412) = 32828
        tietu_big(413) = 32828
        tietu_big(414) = 32828
        tietu_big(415) = 65596
        tietu_big(416) = 65596
        tietu_big(417) = 65596
        tietu_big(418) = 65596
        tietu_big(419) = 65596
        tietu_big(420) = 65596
        tietu_big(421) = 65596
        tietu_big(422) = 65596
        tietu_big(423) = 32828
        tietu_big(424) = 32828
        tietu_big(425) = 32828
        tietu_big(426) = 32828
        tietu_big(427) = 32828
        tietu_big(428) = 32828
        tietu_big(429) = 32828
        tietu_big(430) = 32828
        tietu_big(431) = 32828
        tietu_big(432) = 32828
        tietu_big(433) = 32828
        tietu_big(434) = 32828
        tietu_big(435) = 32828
        tietu_big(436) = 32828
        tietu_big(437) = 32828
        tietu_big(438) = 32828
        tietu_big(439) = 32828
        tietu_big(440) = 32828
        tietu_big(441) = 32828
        tietu_big(442) = 32828
        tietu_big(443) = 65596
        tietu_big(444) = 65596
        tietu_big(445) = 65596
        tietu_big(446) = 65596
        tietu_big(447) = 32828
        tietu_big(448) = 32828
        tietu_big(449) = 32828
        tietu_big(450) = 32828
        tietu_big(451) = 20540
        tietu_big(452) = 41020
        tietu_big(453) = 41020
        tietu_big(454) = 41020
        tietu_big(455) = 32828
        tietu_big(456) = 32828
        tietu_big(457) = 32828
        tietu_big(458) = 32828
        tietu_big(459) = 32828
        tietu_big(460) = 32828
        tietu_big(461) = 32828
        tietu_big(462) = 32828
        ' The last two entries share 1048620 with index 104. The span of 1050624 from 463 to
        ' 464 holds it with 2004 spare, and 464's range ends at 1665955884.
        tietu_big(463) = 1048620
        tietu_big(464) = 1048620
    End Function
End Module
