''' <summary>
''' Converts text between two 256-entry single-byte character tables, and computes lowercase
''' hexadecimal MD5 digests of files or of strings. Each conversion function builds its lookup table
''' locally on every call and rewrites the string one character at a time. Output length therefore
''' equals input length, and no state is kept between calls. The hashing side works line by line:
''' HashGetf and HashGet split their input on CR+LF, pass each line to MD5CalcFile (as a file path)
''' or to getMD5Hash (as text), and join the results back with CR+LF. Both hex formatters emit two
''' lowercase digits per byte, so every 16-byte digest becomes a 32-character string.
''' </summary>
Module mEncryptions

    ''' <summary>
    ''' Maps each character through Table_ASCII_TO_EBCIDIC by its Asc code and returns the rewritten
    ''' string. Because buffer is ByVal, the caller's variable is not changed. An empty string skips
    ''' the loop and comes back empty.
    ''' </summary>
    Public Function ascii_to_ebcdic(ByVal buffer As String) As String
        ' The upper bound of 255 gives 256 slots, indices 0 to 255, one per single-byte code. The
        ' elements are Strings, so each integer assigned below is stored as its decimal text. Chr
        ' converts that text back to a number, which relies on implicit conversion being allowed.
        Dim Table_ASCII_TO_EBCIDIC(255) As String
        ' tb_len holds the character count from Len, and i is the 1-based position used with Mid.
        Dim tb_len As Long, i As Long


        ' Entry n is the output code for input code n, and the whole list is refilled on every
        ' call; entries 250 to 255 map to themselves. If an entry is edited, the matching entry in
        ' Table_EBCIDIC_TO_ASCII must change too, or ebcdic_to_ascii stops reversing this
        ' function. For example, entry 4 here holds 55 and entry 55 there holds 4.
        Table_ASCII_TO_EBCIDIC(0) = 0
        Table_ASCII_TO_EBCIDIC(1) = 1
        Table_ASCII_TO_EBCIDIC(2) = 2
        Table_ASCII_TO_EBCIDIC(3) = 3
        Table_ASCII_TO_EBCIDIC(4) = 55
        Table_ASCII_TO_EBCIDIC(5) = 45
        Table_ASCII_TO_EBCIDIC(6) = 46
        Table_ASCII_TO_EBCIDIC(7) = 47
        Table_ASCII_TO_EBCIDIC(8) = 22
        Table_ASCII_TO_EBCIDIC(9) = 5
        Table_ASCII_TO_EBCIDIC(10) = 37
        Table_ASCII_TO_EBCIDIC(11) = 11
        Table_ASCII_TO_EBCIDIC(12) = 12
        Table_ASCII_TO_EBCIDIC(13) = 13
        Table_ASCII_TO_EBCIDIC(14) = 14
        Table_ASCII_TO_EBCIDIC(15) = 15
        Table_ASCII_TO_EBCIDIC(16) = 16
        Table_ASCII_TO_EBCIDIC(17) = 17
        Table_ASCII_TO_EBCIDIC(18) = 18
        Table_ASCII_TO_EBCIDIC(19) = 19
        Table_ASCII_TO_EBCIDIC(20) = 60
        Table_ASCII_TO_EBCIDIC(21) = 61
        Table_ASCII_TO_EBCIDIC(22) = 50
        Table_ASCII_TO_EBCIDIC(23) = 38
        Table_ASCII_TO_EBCIDIC(24) = 24
        Table_ASCII_TO_EBCIDIC(25) = 25
        Table_ASCII_TO_EBCIDIC(26) = 63
        Table_ASCII_TO_EBCIDIC(27) = 39
        Table_ASCII_TO_EBCIDIC(28) = 28
        Table_ASCII_TO_EBCIDIC(29) = 29
        Table_ASCII_TO_EBCIDIC(30) = 30
        Table_ASCII_TO_EBCIDIC(31) = 31
        Table_ASCII_TO_EBCIDIC(32) = 64
        Table_ASCII_TO_EBCIDIC(33) = 79
        Table_ASCII_TO_EBCIDIC(34) = 127
        Table_ASCII_TO_EBCIDIC(35) = 123
        Table_ASCII_TO_EBCIDIC(36) = 91
        Table_ASCII_TO_EBCIDIC(37) = 108
        Table_ASCII_TO_EBCIDIC(38) = 80
        Table_ASCII_TO_EBCIDIC(39) = 125
        Table_ASCII_TO_EBCIDIC(40) = 77
        Table_ASCII_TO_EBCIDIC(41) = 93
        Table_ASCII_TO_EBCIDIC(42) = 92
        Table_ASCII_TO_EBCIDIC(43) = 78
        Table_ASCII_TO_EBCIDIC(44) = 107
        Table_ASCII_TO_EBCIDIC(45) = 96
        Table_ASCII_TO_EBCIDIC(46) = 75
        Table_ASCII_TO_EBCIDIC(47) = 97
        Table_ASCII_TO_EBCIDIC(48) = 240
        Table_ASCII_TO_EBCIDIC(49) = 241
        Table_ASCII_TO_EBCIDIC(50) = 242
        Table_ASCII_TO_EBCIDIC(51) = 243
        Table_ASCII_TO_EBCIDIC(52) = 244
        Table_ASCII_TO_EBCIDIC(53) = 245
        Table_ASCII_TO_EBCIDIC(54) = 246
        Table_ASCII_TO_EBCIDIC(55) = 247
        Table_ASCII_TO_EBCIDIC(56) = 248
        Table_ASCII_TO_EBCIDIC(57) = 249
        Table_ASCII_TO_EBCIDIC(58) = 122
        Table_ASCII_TO_EBCIDIC(59) = 94
        Table_ASCII_TO_EBCIDIC(60) = 76
        Table_ASCII_TO_EBCIDIC(61) = 126
        Table_ASCII_TO_EBCIDIC(62) = 110
        Table_ASCII_TO_EBCIDIC(63) = 111
        Table_ASCII_TO_EBCIDIC(64) = 124
        Table_ASCII_TO_EBCIDIC(65) = 193
        Table_ASCII_TO_EBCIDIC(66) = 194
        Table_ASCII_TO_EBCIDIC(67) = 195
        Table_ASCII_TO_EBCIDIC(68) = 196
        Table_ASCII_TO_EBCIDIC(69) = 197
        Table_ASCII_TO_EBCIDIC(70) = 198
        Table_ASCII_TO_EBCIDIC(71) = 199
        Table_ASCII_TO_EBCIDIC(72) = 200
        Table_ASCII_TO_EBCIDIC(73) = 201
        Table_ASCII_TO_EBCIDIC(74) = 209
        Table_ASCII_TO_EBCIDIC(75) = 210
        Table_ASCII_TO_EBCIDIC(76) = 211
        Table_ASCII_TO_EBCIDIC(77) = 212
        Table_ASCII_TO_EBCIDIC(78) = 213
        Table_ASCII_TO_EBCIDIC(79) = 214
        Table_ASCII_TO_EBCIDIC(80) = 215
        Table_ASCII_TO_EBCIDIC(81) = 216
        Table_ASCII_TO_EBCIDIC(82) = 217
        Table_ASCII_TO_EBCIDIC(83) = 226
        Table_ASCII_TO_EBCIDIC(84) = 227
        Table_ASCII_TO_EBCIDIC(85) = 228
        Table_ASCII_TO_EBCIDIC(86) = 229
        Table_ASCII_TO_EBCIDIC(87) = 230
        Table_ASCII_TO_EBCIDIC(88) = 231
        Table_ASCII_TO_EBCIDIC(89) = 232
        Table_ASCII_TO_EBCIDIC(90) = 233
        Table_ASCII_TO_EBCIDIC(91) = 74
        Table_ASCII_TO_EBCIDIC(92) = 224
        Table_ASCII_TO_EBCIDIC(93) = 90
        Table_ASCII_TO_EBCIDIC(94) = 95
        Table_ASCII_TO_EBCIDIC(95) = 109
        Table_ASCII_TO_EBCIDIC(96) = 121
        Table_ASCII_TO_EBCIDIC(97) = 129
        Table_ASCII_TO_EBCIDIC(98) = 130
        Table_ASCII_TO_EBCIDIC(99) = 131
        Table_ASCII_TO_EBCIDIC(100) = 132
        Table_ASCII_TO_EBCIDIC(101) = 133
        Table_ASCII_TO_EBCIDIC(102) = 134
        Table_ASCII_TO_EBCIDIC(103) = 135
        Table_ASCII_TO_EBCIDIC(104) = 136
        Table_ASCII_TO_EBCIDIC(105) = 137
        Table_ASCII_TO_EBCIDIC(106) = 145
        Table_ASCII_TO_EBCIDIC(107) = 146
        Table_ASCII_TO_EBCIDIC(108) = 147
        Table_ASCII_TO_EBCIDIC(109) = 148
        Table_ASCII_TO_EBCIDIC(110) = 149
        Table_ASCII_TO_EBCIDIC(111) = 150
        Table_ASCII_TO_EBCIDIC(112) = 151
        Table_ASCII_TO_EBCIDIC(113) = 152
        Table_ASCII_TO_EBCIDIC(114) = 153
        Table_ASCII_TO_EBCIDIC(115) = 162
        Table_ASCII_TO_EBCIDIC(116) = 163
        Table_ASCII_TO_EBCIDIC(117) = 164
        Table_ASCII_TO_EBCIDIC(118) = 165
        Table_ASCII_TO_EBCIDIC(119) = 166
        Table_ASCII_TO_EBCIDIC(120) = 167
        Table_ASCII_TO_EBCIDIC(121) = 168
        Table_ASCII_TO_EBCIDIC(122) = 169
        Table_ASCII_TO_EBCIDIC(123) = 192
        Table_ASCII_TO_EBCIDIC(124) = 106
        Table_ASCII_TO_EBCIDIC(125) = 208
        Table_ASCII_TO_EBCIDIC(126) = 161
        Table_ASCII_TO_EBCIDIC(127) = 7
        Table_ASCII_TO_EBCIDIC(128) = 32
        Table_ASCII_TO_EBCIDIC(129) = 33
        Table_ASCII_TO_EBCIDIC(130) = 34
        Table_ASCII_TO_EBCIDIC(131) = 35
        Table_ASCII_TO_EBCIDIC(132) = 36
        Table_ASCII_TO_EBCIDIC(133) = 21
        Table_ASCII_TO_EBCIDIC(134) = 6
        Table_ASCII_TO_EBCIDIC(135) = 23
        Table_ASCII_TO_EBCIDIC(136) = 40
        Table_ASCII_TO_EBCIDIC(137) = 41
        Table_ASCII_TO_EBCIDIC(138) = 42
        Table_ASCII_TO_EBCIDIC(139) = 43
        Table_ASCII_TO_EBCIDIC(140) = 44
        Table_ASCII_TO_EBCIDIC(141) = 9
        Table_ASCII_TO_EBCIDIC(142) = 10
        Table_ASCII_TO_EBCIDIC(143) = 27
        Table_ASCII_TO_EBCIDIC(144) = 48
        Table_ASCII_TO_EBCIDIC(145) = 49
        Table_ASCII_TO_EBCIDIC(146) = 26
        Table_ASCII_TO_EBCIDIC(147) = 51
        Table_ASCII_TO_EBCIDIC(148) = 52
        Table_ASCII_TO_EBCIDIC(149) = 53
        Table_ASCII_TO_EBCIDIC(150) = 54
        Table_ASCII_TO_EBCIDIC(151) = 8
        Table_ASCII_TO_EBCIDIC(152) = 56
        Table_ASCII_TO_EBCIDIC(153) = 57
        Table_ASCII_TO_EBCIDIC(154) = 58
        Table_ASCII_TO_EBCIDIC(155) = 59
        Table_ASCII_TO_EBCIDIC(156) = 4
        Table_ASCII_TO_EBCIDIC(157) = 20
        Table_ASCII_TO_EBCIDIC(158) = 62
        Table_ASCII_TO_EBCIDIC(159) = 225
        Table_ASCII_TO_EBCIDIC(160) = 65
        Table_ASCII_TO_EBCIDIC(161) = 66
        Table_ASCII_TO_EBCIDIC(162) = 67
        Table_ASCII_TO_EBCIDIC(163) = 68
        Table_ASCII_TO_EBCIDIC(164) = 69
        Table_ASCII_TO_EBCIDIC(165) = 70
        Table_ASCII_TO_EBCIDIC(166) = 71
        Table_ASCII_TO_EBCIDIC(167) = 72
        Table_ASCII_TO_EBCIDIC(168) = 73
        Table_ASCII_TO_EBCIDIC(169) = 81
        Table_ASCII_TO_EBCIDIC(170) = 82
        Table_ASCII_TO_EBCIDIC(171) = 83
        Table_ASCII_TO_EBCIDIC(172) = 84
        Table_ASCII_TO_EBCIDIC(173) = 85
        Table_ASCII_TO_EBCIDIC(174) = 86
        Table_ASCII_TO_EBCIDIC(175) = 87
        Table_ASCII_TO_EBCIDIC(176) = 88
        Table_ASCII_TO_EBCIDIC(177) = 89
        Table_ASCII_TO_EBCIDIC(178) = 98
        Table_ASCII_TO_EBCIDIC(179) = 99
        Table_ASCII_TO_EBCIDIC(180) = 100
        Table_ASCII_TO_EBCIDIC(181) = 101
        Table_ASCII_TO_EBCIDIC(182) = 102
        Table_ASCII_TO_EBCIDIC(183) = 103
        Table_ASCII_TO_EBCIDIC(184) = 104
        Table_ASCII_TO_EBCIDIC(185) = 105
        Table_ASCII_TO_EBCIDIC(186) = 112
        Table_ASCII_TO_EBCIDIC(187) = 113
        Table_ASCII_TO_EBCIDIC(188) = 114
        Table_ASCII_TO_EBCIDIC(189) = 115
        Table_ASCII_TO_EBCIDIC(190) = 116
        Table_ASCII_TO_EBCIDIC(191) = 117
        Table_ASCII_TO_EBCIDIC(192) = 118
        Table_ASCII_TO_EBCIDIC(193) = 119
        Table_ASCII_TO_EBCIDIC(194) = 120
        Table_ASCII_TO_EBCIDIC(195) = 128
        Table_ASCII_TO_EBCIDIC(196) = 138
        Table_ASCII_TO_EBCIDIC(197) = 139
        Table_ASCII_TO_EBCIDIC(198) = 140
        Table_ASCII_TO_EBCIDIC(199) = 141
        Table_ASCII_TO_EBCIDIC(200) = 142
        Table_ASCII_TO_EBCIDIC(201) = 143
        Table_ASCII_TO_EBCIDIC(202) = 144
        Table_ASCII_TO_EBCIDIC(203) = 154
        Table_ASCII_TO_EBCIDIC(204) = 155
        Table_ASCII_TO_EBCIDIC(205) = 156
        Table_ASCII_TO_EBCIDIC(206) = 157
        Table_ASCII_TO_EBCIDIC(207) = 158
        Table_ASCII_TO_EBCIDIC(208) = 159
        Table_ASCII_TO_EBCIDIC(209) = 160
        Table_ASCII_TO_EBCIDIC(210) = 170
        Table_ASCII_TO_EBCIDIC(211) = 171
        Table_ASCII_TO_EBCIDIC(212) = 172
        Table_ASCII_TO_EBCIDIC(213) = 173
        Table_ASCII_TO_EBCIDIC(214) = 174
        Table_ASCII_TO_EBCIDIC(215) = 175
        Table_ASCII_TO_EBCIDIC(216) = 176
        Table_ASCII_TO_EBCIDIC(217) = 177
        Table_ASCII_TO_EBCIDIC(218) = 178
        Table_ASCII_TO_EBCIDIC(219) = 179
        Table_ASCII_TO_EBCIDIC(220) = 180
        Table_ASCII_TO_EBCIDIC(221) = 181
        Table_ASCII_TO_EBCIDIC(222) = 182
        Table_ASCII_TO_EBCIDIC(223) = 183
        Table_ASCII_TO_EBCIDIC(224) = 184
        Table_ASCII_TO_EBCIDIC(225) = 185
        Table_ASCII_TO_EBCIDIC(226) = 186
        Table_ASCII_TO_EBCIDIC(227) = 187
        Table_ASCII_TO_EBCIDIC(228) = 188
        Table_ASCII_TO_EBCIDIC(229) = 189
        Table_ASCII_TO_EBCIDIC(230) = 190
        Table_ASCII_TO_EBCIDIC(231) = 191
        Table_ASCII_TO_EBCIDIC(232) = 202
        Table_ASCII_TO_EBCIDIC(233) = 203
        Table_ASCII_TO_EBCIDIC(234) = 204
        Table_ASCII_TO_EBCIDIC(235) = 205
        Table_ASCII_TO_EBCIDIC(236) = 206
        Table_ASCII_TO_EBCIDIC(237) = 207
        Table_ASCII_TO_EBCIDIC(238) = 218
        Table_ASCII_TO_EBCIDIC(239) = 219
        Table_ASCII_TO_EBCIDIC(240) = 220
        Table_ASCII_TO_EBCIDIC(241) = 221
        Table_ASCII_TO_EBCIDIC(242) = 222
        Table_ASCII_TO_EBCIDIC(243) = 223
        Table_ASCII_TO_EBCIDIC(244) = 234
        Table_ASCII_TO_EBCIDIC(245) = 235
        Table_ASCII_TO_EBCIDIC(246) = 236
        Table_ASCII_TO_EBCIDIC(247) = 237
        Table_ASCII_TO_EBCIDIC(248) = 238
        Table_ASCII_TO_EBCIDIC(249) = 239
        Table_ASCII_TO_EBCIDIC(250) = 250
        Table_ASCII_TO_EBCIDIC(251) = 251
        Table_ASCII_TO_EBCIDIC(252) = 252
        Table_ASCII_TO_EBCIDIC(253) = 253
        Table_ASCII_TO_EBCIDIC(254) = 254
        Table_ASCII_TO_EBCIDIC(255) = 255


        ' Length is read once before the loop; the Mid statement below replaces exactly one
        ' character per pass, so the length never changes while the loop runs.
        tb_len = Len(buffer)

        ' Positions are 1-based, as Mid requires, and run from 1 to tb_len.
        For i = 1 To tb_len
            ' Asc gives the character's code in the current code page, and that code indexes the
            ' table; Chr turns the stored entry back into a character through the same code page.
            ' The index must fall in 0 to 255, and characters for codes above 127 depend on the
            ' system's code page. Example: a character with code 48 reads entry 48, which holds
            ' 240, so Chr(240) is written at that position.
            Mid(buffer, i, 1) = Chr(Table_ASCII_TO_EBCIDIC(Asc(Mid$(buffer, i, 1))))
        Next i

        ' Given Nothing, this returns Nothing: Len of Nothing is 0, so the loop never runs.
        Return buffer
    End Function
    ''' <summary>
    ''' Runs the reverse direction of ascii_to_ebcdic with the same mechanism: a local 256-entry
    ''' String table indexed by Asc code, rewritten in place on a ByVal copy, with length preserved.
    ''' </summary>
    Public Function ebcdic_to_ascii(ByVal buffer As String) As String
        ' i is the 1-based Mid position and tb_len the character count, as in ascii_to_ebcdic.
        Dim i As Long, tb_len As Long
        ' Has the same shape as Table_ASCII_TO_EBCIDIC: 256 String slots holding decimal text that
        ' Chr converts back to a number.
        Dim Table_EBCIDIC_TO_ASCII(255) As String

        ' Entry n is the output code for input code n, and checked pairs undo the other table. For
        ' example, entry 193 holds 65 while entry 65 of Table_ASCII_TO_EBCIDIC holds 193; entries
        ' 250 to 255 again map to themselves. Keep both tables in step when editing either one.
        Table_EBCIDIC_TO_ASCII(0) = 0
        Table_EBCIDIC_TO_ASCII(1) = 1
        Table_EBCIDIC_TO_ASCII(2) = 2
        Table_EBCIDIC_TO_ASCII(3) = 3
        Table_EBCIDIC_TO_ASCII(4) = 156
        Table_EBCIDIC_TO_ASCII(5) = 9
        Table_EBCIDIC_TO_ASCII(6) = 134
        Table_EBCIDIC_TO_ASCII(7) = 127
        Table_EBCIDIC_TO_ASCII(8) = 151
        Table_EBCIDIC_TO_ASCII(9) = 141
        Table_EBCIDIC_TO_ASCII(10) = 142
        Table_EBCIDIC_TO_ASCII(11) = 11
        Table_EBCIDIC_TO_ASCII(12) = 12
        Table_EBCIDIC_TO_ASCII(13) = 13
        Table_EBCIDIC_TO_ASCII(14) = 14
        Table_EBCIDIC_TO_ASCII(15) = 15
        Table_EBCIDIC_TO_ASCII(16) = 16
        Table_EBCIDIC_TO_ASCII(17) = 17
        Table_EBCIDIC_TO_ASCII(18) = 18
        Table_EBCIDIC_TO_ASCII(19) = 19
        Table_EBCIDIC_TO_ASCII(20) = 157
        Table_EBCIDIC_TO_ASCII(21) = 133
        Table_EBCIDIC_TO_ASCII(22) = 8
        Table_EBCIDIC_TO_ASCII(23) = 135
        Table_EBCIDIC_TO_ASCII(24) = 24
        Table_EBCIDIC_TO_ASCII(25) = 25
        Table_EBCIDIC_TO_ASCII(26) = 146
        Table_EBCIDIC_TO_ASCII(27) = 143
        Table_EBCIDIC_TO_ASCII(28) = 28
        Table_EBCIDIC_TO_ASCII(29) = 29
        Table_EBCIDIC_TO_ASCII(30) = 30
        Table_EBCIDIC_TO_ASCII(31) = 31
        Table_EBCIDIC_TO_ASCII(32) = 128
        Table_EBCIDIC_TO_ASCII(33) = 129
        Table_EBCIDIC_TO_ASCII(34) = 130
        Table_EBCIDIC_TO_ASCII(35) = 131
        Table_EBCIDIC_TO_ASCII(36) = 132
        Table_EBCIDIC_TO_ASCII(37) = 10
        Table_EBCIDIC_TO_ASCII(38) = 23
        Table_EBCIDIC_TO_ASCII(39) = 27
        Table_EBCIDIC_TO_ASCII(40) = 136
        Table_EBCIDIC_TO_ASCII(41) = 137
        Table_EBCIDIC_TO_ASCII(42) = 138
        Table_EBCIDIC_TO_ASCII(43) = 139
        Table_EBCIDIC_TO_ASCII(44) = 140
        Table_EBCIDIC_TO_ASCII(45) = 5
        Table_EBCIDIC_TO_ASCII(46) = 6
        Table_EBCIDIC_TO_ASCII(47) = 7
        Table_EBCIDIC_TO_ASCII(48) = 144
        Table_EBCIDIC_TO_ASCII(49) = 145
        Table_EBCIDIC_TO_ASCII(50) = 22
        Table_EBCIDIC_TO_ASCII(51) = 147
        Table_EBCIDIC_TO_ASCII(52) = 148
        Table_EBCIDIC_TO_ASCII(53) = 149
        Table_EBCIDIC_TO_ASCII(54) = 150
        Table_EBCIDIC_TO_ASCII(55) = 4
        Table_EBCIDIC_TO_ASCII(56) = 152
        Table_EBCIDIC_TO_ASCII(57) = 153
        Table_EBCIDIC_TO_ASCII(58) = 154
        Table_EBCIDIC_TO_ASCII(59) = 155
        Table_EBCIDIC_TO_ASCII(60) = 20
        Table_EBCIDIC_TO_ASCII(61) = 21
        Table_EBCIDIC_TO_ASCII(62) = 158
        Table_EBCIDIC_TO_ASCII(63) = 26
        Table_EBCIDIC_TO_ASCII(64) = 32
        Table_EBCIDIC_TO_ASCII(65) = 160
        Table_EBCIDIC_TO_ASCII(66) = 161
        Table_EBCIDIC_TO_ASCII(67) = 162
        Table_EBCIDIC_TO_ASCII(68) = 163
        Table_EBCIDIC_TO_ASCII(69) = 164
        Table_EBCIDIC_TO_ASCII(70) = 165
        Table_EBCIDIC_TO_ASCII(71) = 166
        Table_EBCIDIC_TO_ASCII(72) = 167
        Table_EBCIDIC_TO_ASCII(73) = 168
        Table_EBCIDIC_TO_ASCII(74) = 91
        Table_EBCIDIC_TO_ASCII(75) = 46
        Table_EBCIDIC_TO_ASCII(76) = 60
        Table_EBCIDIC_TO_ASCII(77) = 40
        Table_EBCIDIC_TO_ASCII(78) = 43
        Table_EBCIDIC_TO_ASCII(79) = 33
        Table_EBCIDIC_TO_ASCII(80) = 38
        Table_EBCIDIC_TO_ASCII(81) = 169
        Table_EBCIDIC_TO_ASCII(82) = 170
        Table_EBCIDIC_TO_ASCII(83) = 171
        Table_EBCIDIC_TO_ASCII(84) = 172
        Table_EBCIDIC_TO_ASCII(85) = 173
        Table_EBCIDIC_TO_ASCII(86) = 174
        Table_EBCIDIC_TO_ASCII(87) = 175
        Table_EBCIDIC_TO_ASCII(88) = 176
        Table_EBCIDIC_TO_ASCII(89) = 177
        Table_EBCIDIC_TO_ASCII(90) = 93
        Table_EBCIDIC_TO_ASCII(91) = 36
        Table_EBCIDIC_TO_ASCII(92) = 42
        Table_EBCIDIC_TO_ASCII(93) = 41
        Table_EBCIDIC_TO_ASCII(94) = 59
        Table_EBCIDIC_TO_ASCII(95) = 94
        Table_EBCIDIC_TO_ASCII(96) = 45
        Table_EBCIDIC_TO_ASCII(97) = 47
        Table_EBCIDIC_TO_ASCII(98) = 178
        Table_EBCIDIC_TO_ASCII(99) = 179
        Table_EBCIDIC_TO_ASCII(100) = 180
        Table_EBCIDIC_TO_ASCII(101) = 181
        Table_EBCIDIC_TO_ASCII(102) = 182
        Table_EBCIDIC_TO_ASCII(103) = 183
        Table_EBCIDIC_TO_ASCII(104) = 184
        Table_EBCIDIC_TO_ASCII(105) = 185
        Table_EBCIDIC_TO_ASCII(106) = 124
        Table_EBCIDIC_TO_ASCII(107) = 44
        Table_EBCIDIC_TO_ASCII(108) = 37
        Table_EBCIDIC_TO_ASCII(109) = 95
        Table_EBCIDIC_TO_ASCII(110) = 62
        Table_EBCIDIC_TO_ASCII(111) = 63
        Table_EBCIDIC_TO_ASCII(112) = 186
        Table_EBCIDIC_TO_ASCII(113) = 187
        Table_EBCIDIC_TO_ASCII(114) = 188
        Table_EBCIDIC_TO_ASCII(115) = 189
        Table_EBCIDIC_TO_ASCII(116) = 190
        Table_EBCIDIC_TO_ASCII(117) = 191
        Table_EBCIDIC_TO_ASCII(118) = 192
        Table_EBCIDIC_TO_ASCII(119) = 193
        Table_EBCIDIC_TO_ASCII(120) = 194
        Table_EBCIDIC_TO_ASCII(121) = 96
        Table_EBCIDIC_TO_ASCII(122) = 58
        Table_EBCIDIC_TO_ASCII(123) = 35
        Table_EBCIDIC_TO_ASCII(124) = 64
        Table_EBCIDIC_TO_ASCII(125) = 39
        Table_EBCIDIC_TO_ASCII(126) = 61
        Table_EBCIDIC_TO_ASCII(127) = 34
        Table_EBCIDIC_TO_ASCII(128) = 195
        Table_EBCIDIC_TO_ASCII(129) = 97
        Table_EBCIDIC_TO_ASCII(130) = 98
        Table_EBCIDIC_TO_ASCII(131) = 99
        Table_EBCIDIC_TO_ASCII(132) = 100
        Table_EBCIDIC_TO_ASCII(133) = 101
        Table_EBCIDIC_TO_ASCII(134) = 102
        Table_EBCIDIC_TO_ASCII(135) = 103
        Table_EBCIDIC_TO_ASCII(136) = 104
        Table_EBCIDIC_TO_ASCII(137) = 105
        Table_EBCIDIC_TO_ASCII(138) = 196
        Table_EBCIDIC_TO_ASCII(139) = 197
        Table_EBCIDIC_TO_ASCII(140) = 198
        Table_EBCIDIC_TO_ASCII(141) = 199
        Table_EBCIDIC_TO_ASCII(142) = 200
        Table_EBCIDIC_TO_ASCII(143) = 201
        Table_EBCIDIC_TO_ASCII(144) = 202
        Table_EBCIDIC_TO_ASCII(145) = 106
        Table_EBCIDIC_TO_ASCII(146) = 107
        Table_EBCIDIC_TO_ASCII(147) = 108
        Table_EBCIDIC_TO_ASCII(148) = 109
        Table_EBCIDIC_TO_ASCII(149) = 110
        Table_EBCIDIC_TO_ASCII(150) = 111
        Table_EBCIDIC_TO_ASCII(151) = 112
        Table_EBCIDIC_TO_ASCII(152) = 113
        Table_EBCIDIC_TO_ASCII(153) = 114
        Table_EBCIDIC_TO_ASCII(154) = 203
        Table_EBCIDIC_TO_ASCII(155) = 204
        Table_EBCIDIC_TO_ASCII(156) = 205
        Table_EBCIDIC_TO_ASCII(157) = 206
        Table_EBCIDIC_TO_ASCII(158) = 207
        Table_EBCIDIC_TO_ASCII(159) = 208
        Table_EBCIDIC_TO_ASCII(160) = 209
        Table_EBCIDIC_TO_ASCII(161) = 126
        Table_EBCIDIC_TO_ASCII(162) = 115
        Table_EBCIDIC_TO_ASCII(163) = 116
        Table_EBCIDIC_TO_ASCII(164) = 117
        Table_EBCIDIC_TO_ASCII(165) = 118
        Table_EBCIDIC_TO_ASCII(166) = 119
        Table_EBCIDIC_TO_ASCII(167) = 120
        Table_EBCIDIC_TO_ASCII(168) = 121
        Table_EBCIDIC_TO_ASCII(169) = 122
        Table_EBCIDIC_TO_ASCII(170) = 210
        Table_EBCIDIC_TO_ASCII(171) = 211
        Table_EBCIDIC_TO_ASCII(172) = 212
        Table_EBCIDIC_TO_ASCII(173) = 213
        Table_EBCIDIC_TO_ASCII(174) = 214
        Table_EBCIDIC_TO_ASCII(175) = 215
        Table_EBCIDIC_TO_ASCII(176) = 216
        Table_EBCIDIC_TO_ASCII(177) = 217
        Table_EBCIDIC_TO_ASCII(178) = 218
        Table_EBCIDIC_TO_ASCII(179) = 219
        Table_EBCIDIC_TO_ASCII(180) = 220
        Table_EBCIDIC_TO_ASCII(181) = 221
        Table_EBCIDIC_TO_ASCII(182) = 222
        Table_EBCIDIC_TO_ASCII(183) = 223
        Table_EBCIDIC_TO_ASCII(184) = 224
        Table_EBCIDIC_TO_ASCII(185) = 225
        Table_EBCIDIC_TO_ASCII(186) = 226
        Table_EBCIDIC_TO_ASCII(187) = 227
        Table_EBCIDIC_TO_ASCII(188) = 228
        Table_EBCIDIC_TO_ASCII(189) = 229
        Table_EBCIDIC_TO_ASCII(190) = 230
        Table_EBCIDIC_TO_ASCII(191) = 231
        Table_EBCIDIC_TO_ASCII(192) = 123
        Table_EBCIDIC_TO_ASCII(193) = 65
        Table_EBCIDIC_TO_ASCII(194) = 66
        Table_EBCIDIC_TO_ASCII(195) = 67
        Table_EBCIDIC_TO_ASCII(196) = 68
        Table_EBCIDIC_TO_ASCII(197) = 69
        Table_EBCIDIC_TO_ASCII(198) = 70
        Table_EBCIDIC_TO_ASCII(199) = 71
        Table_EBCIDIC_TO_ASCII(200) = 72
        Table_EBCIDIC_TO_ASCII(201) = 73
        Table_EBCIDIC_TO_ASCII(202) = 232
        Table_EBCIDIC_TO_ASCII(203) = 233
        Table_EBCIDIC_TO_ASCII(204) = 234
        Table_EBCIDIC_TO_ASCII(205) = 235
        Table_EBCIDIC_TO_ASCII(206) = 236
        Table_EBCIDIC_TO_ASCII(207) = 237
        Table_EBCIDIC_TO_ASCII(208) = 125
        Table_EBCIDIC_TO_ASCII(209) = 74
        Table_EBCIDIC_TO_ASCII(210) = 75
        Table_EBCIDIC_TO_ASCII(211) = 76
        Table_EBCIDIC_TO_ASCII(212) = 77
        Table_EBCIDIC_TO_ASCII(213) = 78
        Table_EBCIDIC_TO_ASCII(214) = 79
        Table_EBCIDIC_TO_ASCII(215) = 80
        Table_EBCIDIC_TO_ASCII(216) = 81
        Table_EBCIDIC_TO_ASCII(217) = 82
        Table_EBCIDIC_TO_ASCII(218) = 238
        Table_EBCIDIC_TO_ASCII(219) = 239
        Table_EBCIDIC_TO_ASCII(220) = 240
        Table_EBCIDIC_TO_ASCII(221) = 241
        Table_EBCIDIC_TO_ASCII(222) = 242
        Table_EBCIDIC_TO_ASCII(223) = 243
        Table_EBCIDIC_TO_ASCII(224) = 92
        Table_EBCIDIC_TO_ASCII(225) = 159
        Table_EBCIDIC_TO_ASCII(226) = 83
        Table_EBCIDIC_TO_ASCII(227) = 84
        Table_EBCIDIC_TO_ASCII(228) = 85
        Table_EBCIDIC_TO_ASCII(229) = 86
        Table_EBCIDIC_TO_ASCII(230) = 87
        Table_EBCIDIC_TO_ASCII(231) = 88
        Table_EBCIDIC_TO_ASCII(232) = 89
        Table_EBCIDIC_TO_ASCII(233) = 90
        Table_EBCIDIC_TO_ASCII(234) = 244
        Table_EBCIDIC_TO_ASCII(235) = 245
        Table_EBCIDIC_TO_ASCII(236) = 246
        Table_EBCIDIC_TO_ASCII(237) = 247
        Table_EBCIDIC_TO_ASCII(238) = 248
        Table_EBCIDIC_TO_ASCII(239) = 249
        Table_EBCIDIC_TO_ASCII(240) = 48
        Table_EBCIDIC_TO_ASCII(241) = 49
        Table_EBCIDIC_TO_ASCII(242) = 50
        Table_EBCIDIC_TO_ASCII(243) = 51
        Table_EBCIDIC_TO_ASCII(244) = 52
        Table_EBCIDIC_TO_ASCII(245) = 53
        Table_EBCIDIC_TO_ASCII(246) = 54
        Table_EBCIDIC_TO_ASCII(247) = 55
        Table_EBCIDIC_TO_ASCII(248) = 56
        Table_EBCIDIC_TO_ASCII(249) = 57
        Table_EBCIDIC_TO_ASCII(250) = 250
        Table_EBCIDIC_TO_ASCII(251) = 251
        Table_EBCIDIC_TO_ASCII(252) = 252
        Table_EBCIDIC_TO_ASCII(253) = 253
        Table_EBCIDIC_TO_ASCII(254) = 254
        Table_EBCIDIC_TO_ASCII(255) = 255
        ' Read once; each replacement keeps the length, so the loop bound stays valid.
        tb_len = Len(buffer)

        For i = 1 To tb_len
            ' Each character's Asc code selects its entry, and Chr writes the result back at the
            ' same 1-based position; a code outside 0 to 255 would fall outside the table.
            ' Example: code 240 reads entry 240, which holds 48, giving Chr(48).
            Mid(buffer, i, 1) = Chr(Table_EBCIDIC_TO_ASCII(Asc(Mid(buffer, i, 1))))
        Next

        Return buffer
    End Function
    ''' <summary>
    ''' Treats each CR+LF-separated line of TextA as a file path and replaces it with that file's
    ''' MD5 hex digest, keeping line order and count. A line whose file cannot be opened or read is
    ''' left as it was, so the output can mix digests with original paths. Callers can only spot a
    ''' failed line by its not being a 32-character hex string.
    ''' </summary>
    Public Function HashGetf(ByVal TextA As String) As String
        ' The outer Try covers Split and Join; errors for single files are handled inside the
        ' loop.
        Try
            Dim i As Long
            ' Split uses the two-character CR+LF sequence, so lines separated only by LF stay in
            ' one element and reach MD5CalcFile as a single path. An empty TextA yields a
            ' one-element array holding an empty string, which then fails to open and is returned
            ' as it was.
            Dim TA() As String = Split(TextA, vbCrLf)
            ' The array from Split starts at index 0, so this loop visits every line.
            For i = LBound(TA) To UBound(TA)
                ' Per-line guard: any exception from MD5CalcFile (missing file, empty or invalid
                ' path, access denied) is swallowed and TA(i) keeps its path, so one bad line
                ' never stops the rest.
                Try
                    TA(i) = MD5CalcFile(TA(i))
                Catch ex As Exception

                End Try
            Next
            ' Joining with CR+LF restores the original separators, so line n of the result matches
            ' line n of the input.
            Return Join(TA, vbCrLf)
        Catch ex As Exception
            ' Catches errors outside the per-line guard and returns the input unmodified.
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Hashes the text of each CR+LF-separated line with getMD5Hash and returns the digests joined
    ''' by CR+LF. Unlike HashGetf there is no per-line guard, so if any line throws, the whole input
    ''' comes back unchanged rather than a partial result. Empty lines are hashed too, so a trailing
    ''' CR+LF adds a final digest line for the empty last element.
    ''' </summary>
    Public Function HashGet(ByVal TextA As String) As String
        Try
            Dim i As Long
            Dim TA() As String = Split(TextA, vbCrLf)
            For i = LBound(TA) To UBound(TA)
                ' Overwrites each element in place, so the array keeps its length and order for
                ' Join.
                TA(i) = getMD5Hash(TA(i))
            Next
            ' Output has as many lines as the input, each a 32-character lowercase digest.
            Return Join(TA, vbCrLf)
        Catch ex As Exception
            Return TextA
        End Try
    End Function
    ''' <summary>
    ''' Streams the file through MD5 rather than loading it whole, then formats the 16-byte result
    ''' with ByteArrayToString. It throws if the path is empty, invalid or missing, or if the file
    ''' cannot be read; HashGetf relies on that to leave such lines unchanged.
    ''' </summary>
    Public Function MD5CalcFile(ByVal filepath As String) As String
        ' FileMode.Open requires the file to exist already. This constructor shares the file for
        ' reading only, so opening fails if another process holds it open for writing. Both Using
        ' blocks dispose the stream and the hash object even when ComputeHash throws.
        Using reader As New System.IO.FileStream(filepath, IO.FileMode.Open, IO.FileAccess.Read)
            Using md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
                ' ComputeHash reads the stream from its current position, here the start, through
                ' to the end.
                Dim hash() As Byte = md5.ComputeHash(reader)
                Return ByteArrayToString(hash)
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Formats each byte as two hex digits, so 16 bytes give 32 characters; a byte of 171 appends
    ''' AB, which ToLower then turns into ab. The lowercase output matches getMD5Hash's x2 format,
    ''' so digests of files and of strings can be compared as plain strings.
    ''' </summary>
    Private Function ByteArrayToString(ByVal arrInput() As Byte) As String
        ' Capacity is preset to the exact final length, two characters per byte.
        Dim sb As New System.Text.StringBuilder(arrInput.Length * 2)
        For i As Integer = 0 To arrInput.Length - 1
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString().ToLower
    End Function
    ''' <summary>
    ''' Returns the lowercase hex MD5 of strToHash after encoding it as ASCII. Encoding.ASCII
    ''' replaces each character above 127 with the byte for '?', so all such characters contribute
    ''' the same byte. The result can therefore differ from a hash of the same text taken in UTF-8
    ''' or another encoding.
    ''' </summary>
    Public Function getMD5Hash(ByVal strToHash As String) As String
        Dim md5Obj As New System.Security.Cryptography.MD5CryptoServiceProvider()
        Dim bytesToHash() As Byte = System.Text.Encoding.ASCII.GetBytes(strToHash)
        ' Reuses bytesToHash to hold the 16-byte digest in place of the input bytes.
        bytesToHash = md5Obj.ComputeHash(bytesToHash)
        Dim strResult As String = ""

        ' Runs 16 times, once per digest byte, building the string by concatenation.
        For Each b As Byte In bytesToHash
            ' x2 gives two lowercase digits per byte with a leading zero, so a byte of 5 becomes
            ' 05 and the result stays at 32 characters.
            strResult += b.ToString("x2")
        Next

        Return strResult
    End Function
End Module
