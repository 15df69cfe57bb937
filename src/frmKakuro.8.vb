' Turns an integer i into one stored catalogue string in two stages. First the form field a0574
' picks a window of indexes, and i is folded into that window with Mod. Then one large Select Case
' maps each index from 1 to 2200 to its own string literal. The windows are 250, 250, 250, 350,
' 350 and 750 entries wide and sit end to end with no gaps, so each a0574 value from 3 to 8
' reaches its own block of entries for i >= 0. a0574 is only read here, so the block a call lands
' in depends on the value the class holds at that moment, and the method keeps no state of its own
' between calls.
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up one catalogue string for i after a0574 has moved i into its own window of entries.
    ''' The result is a String, or Nothing when the final index matches no Case, and the caller gets
    ''' it typed as Object. i is passed ByVal, so the remapping below never changes the caller's
    ''' variable.
    ''' </summary>
    Private Function a0218(ByVal i As Integer) As Object

        ' The remapping has to run before the lookup Select, because the lookup reads only the
        ' remapped i. Each branch computes base + (i Mod n) + 1. Mod binds tighter than +, so "0 +
        ' i Mod 250" means 0 + (i Mod 250). For i >= 0 this keeps the index between base + 1 and
        ' base + n. If a0574 is anything other than 3 to 8, no branch matches and i goes to the
        ' lookup unchanged.
        Select Case a0574
            ' For i >= 0 this window runs from 1 to 250. For example, i = 0 gives 1, i = 249 gives
            ' 250, and i = 250 wraps back to 1. Values of i that differ by 250 always return the
            ' same string, and consecutive i walk the window in order.
            Case 3
                ' VB's Mod keeps the sign of the dividend, so a negative i gives a negative
                ' remainder here. For example, i = -5 gives -5 Mod 250 = -5, so the index is -4.
                ' No Case matches -4, so the function returns Nothing.
                i = (0 + i Mod 250) + 1
            ' For i >= 0 this window runs from 251 to 500. For example, i = 10 gives 250 + 10 + 1
            ' = 261.
            Case 4
                ' A negative i lands below this window's base. For example, i = -3 gives 250 - 3 +
                ' 1 = 248, which is an entry inside the window that a0574 = 3 reaches.
                i = (250 + i Mod 250) + 1
            ' For i >= 0 this window runs from 501 to 750. For example, i = 300 gives 300 Mod 250
            ' = 50, so the index is 500 + 50 + 1 = 551.
            Case 5
                ' A negative i falls back into the 251 to 500 window that a0574 = 4 uses. For
                ' example, i = -3 gives 500 - 3 + 1 = 498. Across all negative remainders, -249 to
                ' 0, the index runs from 252 to 501. For i = Integer.MaxValue, 2147483647 Mod 250
                ' = 147, so the index is 648. No i can overflow here, because the remainder always
                ' stays between -249 and 249.
                i = (500 + i Mod 250) + 1
            ' The divisor here is 350, so this window holds more entries: 751 to 1100 for i >= 0.
            ' For example, i = 400 gives 400 Mod 350 = 50, so the index is 750 + 50 + 1 = 801.
            Case 6
                ' For negative i the remainder runs from -349 to 0, so the index runs from 402 to
                ' 751. That span covers entries that a0574 = 4 and a0574 = 5 also reach. For
                ' example, i = -100 gives 750 - 100 + 1 = 651. For i = Integer.MaxValue the
                ' remainder is 197, so the index is 948.
                i = (750 + i Mod 350) + 1
            ' This window also uses 350, so it runs from 1101 to 1450 for i >= 0. For example, i =
            ' 350 gives a remainder of 0, so the index is 1101.
            Case 7
                ' A negative i gives an index from 752 to 1101, which lies inside the window that
                ' a0574 = 6 uses. For example, i = -200 gives 1100 - 200 + 1 = 901. For i =
                ' Integer.MaxValue the remainder is 197, so the index is 1298.
                i = (1100 + i Mod 350) + 1
            ' This window uses 750, so it runs from 1451 to 2200 for i >= 0. For example, i = 1000
            ' gives 1000 Mod 750 = 250, so the index is 1450 + 250 + 1 = 1701.
            Case 8
                ' Because the divisor is 750, a negative i can reach back 749 places. Its index
                ' runs from 702 to 1451, across the windows of a0574 = 5, 6 and 7. For example, i
                ' = -500 gives 1450 - 500 + 1 = 951. For i = Integer.MaxValue the remainder is
                ' 397, so the index is 1848. The entries above 1451 are therefore reached under
                ' a0574 = 8 only when i >= 0.
                i = (1450 + i Mod 750) + 1
        End Select

        ' puzzle has no initializer, so it holds Nothing until a Case assigns it. Any index that
        ' matches no Case is therefore returned as Nothing, and callers must handle that before
        ' treating the result as text.
        Dim puzzle As String
        ' Each Case gives one literal index and assigns one fixed string. Because every index is
        ' written out, reordering the Cases changes nothing. What matters is that the bases and
        ' divisors in the remap above stay in step with these indexes. Changing a window's base or
        ' divisor changes which entries that a0574 value can reach. Editing one string changes the
        ' result for every i that maps to that index.
        Select Case i
            ' This is the first entry that a0574 = 3 reaches, when i Mod 250 = 0.
            Case 1
                ' Under a0574 = 3, a negative i reaches this entry only when it is a multiple of
                ' 250. For example, i = -250 leaves remainder 0 and gives index 1. Every other
                ' negative i gives an index of 0 or less and returns Nothing.
                puzzle = "I89D8<D92ZU"
            ' a0574 = 3 reaches this entry when i Mod 250 = 1, so i = 1, 251 and 501 all return
            ' it. It is also the lowest entry that a0574 = 4 can reach: i = -249 gives 250 - 249 +
            ' 1 = 2.
            Case 2
                puzzle = "I79D1qD51ZU"
            Case 3
                puzzle = "H59E152E89ZT"
            Case 4
                puzzle = "I78D4<D<ZU"
            Case 5
                puzzle = "H98E821E95ZT"
            Case 6
                puzzle = "I96Dr1D98ZU"
            Case 7
                puzzle = "I61Dh2DoZU"
            Case 8
                puzzle = "I21D987DpZU"
            Case 9
                puzzle = "I69D9zD51ZU"
            ' i Mod 250 = 9 selects this entry under a0574 = 3, for example i = 9 or i = 759,
            ' since 759 - 750 = 9. Under a0574 = 4, i = -241 lands here, because 250 - 241 + 1 =
            ' 10.
            Case 10
                puzzle = "I97D985D85ZU"
            Case 11
                puzzle = "H98E7zE97ZT"
            Case 12
                puzzle = "I59D8sD71ZU"
            Case 13
                puzzle = "I97D768D97ZU"
            Case 14
                puzzle = "I?D9tD71ZU"
            Case 15
                puzzle = "HpEk1EwZT"
            Case 16
                puzzle = "H98E791EwZT"
            Case 17
                puzzle = "IwD7pD91ZU"
            Case 18
                puzzle = "H<E4<E87ZT"
            Case 19
                puzzle = "I<D143D53ZU"
            ' With a0574 = 3, i = 19 gives 0 + 19 + 1 = 20. If a0574 is outside 3 to 8, i is not
            ' remapped, so i = 20 passed in directly also returns this string.
            Case 20
                puzzle = "I98D<7D78ZU"
            Case 21
                puzzle = "H97E597E49ZT"
            Case 22
                puzzle = "HjE1qE13ZT"
            Case 23
                puzzle = "H97E8oE17ZT"
            Case 24
                puzzle = "H21E849EtZT"
            Case 25
                puzzle = "H95E896E84ZT"
            Case 26
                puzzle = "H89E768E79ZT"
            Case 27
                puzzle = "IoD217D87ZU"
            Case 28
                puzzle = "H21E1,E51ZT"
            Case 29
                puzzle = "H98E598EjZT"
            ' a0574 = 3 reaches this entry for i = 29 or i = 279, both with remainder 29. Under
            ' a0574 = 4, i = -221 gives 250 - 221 + 1 = 30, so a negative i there lands back in
            ' this first window.
            Case 30
                puzzle = "I51Dj3D<ZU"
            Case 31
                puzzle = "I92D?1D78ZU"
            Case 32
                puzzle = "H78E956E98ZT"
            Case 33
                puzzle = "H69E214E89ZT"
            Case 34
                puzzle = "H97E569E97ZT"
            Case 35
                puzzle = "I79D795D96ZU"
            Case 36
                puzzle = "I95Dj1DzZU"
            Case 37
                puzzle = "HjE<6EiZT"
            Case 38
                puzzle = "H13El1E?ZT"
            Case 39
                puzzle = "H51E986E21ZT"
            ' Remainder 39 under a0574 = 3 selects this entry. For example, i = 1039 gives 1039 -
            ' 1000 = 39, and 0 + 39 + 1 = 40.
            Case 40
                puzzle = "I91D987D85ZU"
            Case 41
                puzzle = "I98Dk1DhZU"
            Case 42
                puzzle = "H15E321EwZT"
            Case 43
                puzzle = "H17Eo8E69ZT"
            Case 44
                puzzle = "I59Du8DhZU"
            Case 45
                puzzle = "H78E974E92ZT"
            Case 46
                puzzle = "H98E758E79ZT"
            Case 47
                puzzle = "H69E879EwZT"
            Case 48
                puzzle = "H51E9zE21ZT"
            Case 49
                puzzle = "H98E7uE98ZT"
            ' a0574 = 3 with i = 49 gives 50. Under a0574 = 4, i = -201 also gives 250 - 201 + 1 =
            ' 50, so two different a0574 values can select the same string.
            Case 50
                puzzle = "I79D986D76ZU"
            Case 51
                puzzle = "H79E879E56ZT"
            Case 52
                puzzle = "H96E795E79ZT"
            Case 53
                puzzle = "H97E5pE93ZT"
            Case 54
                puzzle = "I21D697D98ZU"
            Case 55
                puzzle = "H96E759E98ZT"
            Case 56
                puzzle = "H87E982E91ZT"
            Case 57
                puzzle = "I81D152D69ZU"
            Case 58
                puzzle = "H21E4pEjZT"
            Case 59
                puzzle = "I68D976D78ZU"
            ' a0574 = 3 reaches this entry for i = 59 or i = 309, since 309 Mod 250 = 59. Under
            ' a0574 = 3, i = -59 gives -58 and returns Nothing instead.
            Case 60
                puzzle = "H89Ez9E75ZT"
            Case 61
                puzzle = "I<D7pD96ZU"
            Case 62
                puzzle = "H?E1wE51ZT"
            Case 63
                puzzle = "I51Du8D16ZU"
            Case 64
                puzzle = "H98E798E21ZT"
            Case 65
                puzzle = "H89E1wE84ZT"
            Case 66
                puzzle = "I89D867D79ZU"
            Case 67
                puzzle = "H?E<6EiZT"
            Case 68
                puzzle = "IjD213DqZU"
            Case 69
                puzzle = "H71E958EuZT"
            ' Under a0574 = 3, i = 69 gives 70. Under a0574 = 4, i = -181 gives 250 - 181 + 1 = 70
            ' as well.
            Case 70
                puzzle = "H87E984E61ZT"
            Case 71
                puzzle = "I32D921D51ZU"
            Case 72
                puzzle = "I95Dk1DzZU"
            Case 73
                puzzle = "H?E<3E14ZT"
            Case 74
                puzzle = "I<Dr1D<ZU"
            Case 75
                puzzle = "I98D567D98ZU"
            Case 76
                puzzle = "I97Dh2DjZU"
            Case 77
                puzzle = "I49Dh7D79ZU"
            Case 78
                puzzle = "H97E895E51ZT"
            Case 79
                puzzle = "H89E678E69ZT"
            ' i = 79 and i = 329 both leave remainder 79 under a0574 = 3 and select this entry. If
            ' a0574 is outside 3 to 8, i = 80 reaches it directly.
            Case 80
                puzzle = "IpD5<D95ZU"
            Case 81
                puzzle = "H98E798EjZT"
            Case 82
                puzzle = "I98D217D13ZU"
            Case 83
                puzzle = "I32Dm1DvZU"
            Case 84
                puzzle = "I97D758D98ZU"
            Case 85
                puzzle = "I98Dp7D<ZU"
            Case 86
                puzzle = "IwD513D13ZU"
            Case 87
                puzzle = "I79D796D58ZU"
            Case 88
                puzzle = "H21E145EpZT"
            Case 89
                puzzle = "H?E<8E17ZT"
            ' a0574 = 3 with i = 89 gives 90. Under a0574 = 4, both i = -161 and i = -411 give
            ' remainder -161, and 250 - 161 + 1 = 90.
            Case 90
                puzzle = "H59E179E87ZT"
            Case 91
                puzzle = "I21D984D51ZU"
            Case 92
                puzzle = "I95D968D58ZU"
            Case 93
                puzzle = "H59Eh9E58ZT"
            Case 94
                puzzle = "H?E<9E16ZT"
            Case 95
                puzzle = "IpD215D,ZU"
            Case 96
                puzzle = "I98D867D97ZU"
            Case 97
                puzzle = "I96D321D21ZU"
            Case 98
                puzzle = "IjD9zD71ZU"
            Case 99
                puzzle = "H<E4<E78ZT"
            ' Under a0574 = 3, i = 99, 349 and 599 all leave remainder 99 and return this entry.
            ' Under a0574 = 3, i = -99 gives -98, which matches no Case.
            Case 100
                puzzle = "I32Dn1D49ZU"
            Case 101
                puzzle = "I96Dh2DjZU"
            Case 102
                puzzle = "H87E9nE16ZT"
            Case 103
                puzzle = "H78E143E98ZT"
            Case 104
                puzzle = "I97D3hD<ZU"
            Case 105
                puzzle = "H21E321E96ZT"
            Case 106
                puzzle = "H96E721E13ZT"
            Case 107
                puzzle = "H98E498E64ZT"
            Case 108
                puzzle = "I69D7<D94ZU"
            Case 109
                puzzle = "H95E795E81ZT"
            ' a0574 = 3 with i = 109 gives 110. Under a0574 = 4, i = -141 gives 250 - 141 + 1 =
            ' 110.
            Case 110
                puzzle = "H98E498E69ZT"
            Case 111
                puzzle = "I13D3jDjZU"
            Case 112
                puzzle = "H32E1,EwZT"
            Case 113
                puzzle = "H79E983EpZT"
            Case 114
                puzzle = "IjD958D71ZU"
            Case 115
                puzzle = "H86E982E51ZT"
            Case 116
                puzzle = "H59E1,E89ZT"
            Case 117
                puzzle = "I78D796D95ZU"
            Case 118
                puzzle = "H16Ez9E78ZT"
            Case 119
                puzzle = "H?E<8E<ZT"
            ' Remainder 119 under a0574 = 3 selects this entry, for example i = 119 or i = 369.
            Case 120
                puzzle = "H15En1E94ZT"
            Case 121
                puzzle = "HpE879EnZT"
            Case 122
                puzzle = "I89D967D87ZU"
            Case 123
                puzzle = "H16Ek1E97ZT"
            Case 124
                puzzle = "H97E597E68ZT"
            Case 125
                puzzle = "HpEk1E32ZT"
            Case 126
                puzzle = "H79E859E85ZT"
            Case 127
                puzzle = "I17D<9DlZU"
            Case 128
                puzzle = "HuE172E83ZT"
            Case 129
                puzzle = "I81D892D95ZU"
            ' a0574 = 3 with i = 129 gives 130. Under a0574 = 4, i = -121 gives 250 - 121 + 1 =
            ' 130.
            Case 130
                puzzle = "H79E172E51ZT"
            Case 131
                puzzle = "I95Ds9D16ZU"
            Case 132
                puzzle = "I15D879DwZU"
            Case 133
                puzzle = "H79E956E89ZT"
            Case 134
                puzzle = "H96E897E82ZT"
            Case 135
                puzzle = "I96D968D57ZU"
            Case 136
                puzzle = "H98E721E97ZT"
            Case 137
                puzzle = "I58D589DiZU"
            Case 138
                puzzle = "I98D957D78ZU"
            Case 139
                puzzle = "IoD987DpZU"
            ' i = 139, 389 and 639 all leave remainder 139 under a0574 = 3, so each returns this
            ' string.
            Case 140
                puzzle = "H97E698E57ZT"
            Case 141
                puzzle = "I78D?1DvZU"
            Case 142
                puzzle = "H98E?1E94ZT"
            Case 143
                puzzle = "H78E957E98ZT"
            Case 144
                puzzle = "I81D132D79ZU"
            Case 145
                puzzle = "H21E721EwZT"
            Case 146
                puzzle = "I?D579D13ZU"
            Case 147
                puzzle = "I89D8yD79ZU"
            ' This is the entry that i = Integer.MaxValue reaches under a0574 = 3: 2147483647 Mod
            ' 250 = 147, and 0 + 147 + 1 = 148.
            Case 148
                puzzle = "H?Eh2E95ZT"
            Case 149
                puzzle = "I68D8oD91ZU"
            ' a0574 = 3 with i = 149 gives 150. Under a0574 = 4, i = -101 gives 250 - 101 + 1 =
            ' 150.
            Case 150
                puzzle = "H96E7uEhZT"
            Case 151
                puzzle = "I98D1sDtZU"
            Case 152
                puzzle = "I69D721D91ZU"
            Case 153
                puzzle = "I96D859D97ZU"
            Case 154
                puzzle = "I98D<6D78ZU"
            Case 155
                puzzle = "I51D<3DjZU"
            Case 156
                puzzle = "I91D983DwZU"
            Case 157
                puzzle = "IhD649D13ZU"
            Case 158
                puzzle = "H79E689EzZT"
            Case 159
                puzzle = "H89E621E82ZT"
            ' a0574 = 3 reaches this entry when i Mod 250 = 159, for example i = 159 or i = 659.
            ' If a0574 is outside 3 to 8, i = 160 selects it directly.
            Case 160
                puzzle = "H?E152E13ZT"
            Case 161
                puzzle = "IjD7pD91ZU"
            Case 162
                puzzle = "H59E173EvZT"
            Case 163
                puzzle = "H71E9zE21ZT"
            Case 164
                puzzle = "I96Dh2DlZU"
            Case 165
                puzzle = "I59D598D78ZU"
            Case 166
                puzzle = "H96E892E81ZT"
            Case 167
                puzzle = "IpD7<D95ZU"
            Case 168
                puzzle = "HpE9pE?ZT"
            Case 169
                puzzle = "H95E7uE13ZT"
            ' Under a0574 = 3, i = 169 gives 170. Under a0574 = 4, i = -81 gives 250 - 81 + 1 =
            ' 170.
            Case 170
                puzzle = "I97D5<D13ZU"
            Case 171
                puzzle = "HjE162E14ZT"
            Case 172
                puzzle = "I92Dm1D16ZU"
            Case 173
                puzzle = "HvE8oEqZT"
            Case 174
                puzzle = "IjD789D89ZU"
            Case 175
                puzzle = "I21D913D87ZU"
            Case 176
                puzzle = "HlE1wE51ZT"
            Case 177
                puzzle = "H89Es9E87ZT"
            Case 178
                puzzle = "I59D<7DjZU"
            Case 179
                puzzle = "H21E849E58ZT"
            ' Remainder 179 under a0574 = 3 selects this entry, for example i = 179 or i = 429.
            Case 180
                puzzle = "HpE9lEzZT"
            Case 181
                puzzle = "H97E697E59ZT"
            Case 182
                puzzle = "I<D769D<ZU"
            Case 183
                puzzle = "IjD589DiZU"
            Case 184
                puzzle = "I69D6<D82ZU"
            Case 185
                puzzle = "IoD3hDjZU"
            Case 186
                puzzle = "H89E579E86ZT"
            Case 187
                puzzle = "H95E796E79ZT"
            Case 188
                puzzle = "HzEo8EuZT"
            Case 189
                puzzle = "H14Ep5E?ZT"
            ' a0574 = 3 with i = 189 gives 190. Under a0574 = 4, i = -61 gives 250 - 61 + 1 = 190.
            Case 190
                puzzle = "H95E849E16ZT"
            Case 191
                puzzle = "IuD958D61ZU"
            Case 192
                puzzle = "I57D789D69ZU"
            Case 193
                puzzle = "I89D893D97ZU"
            Case 194
                puzzle = "H<E796E89ZT"
            Case 195
                puzzle = "H21Ew1E69ZT"
            Case 196
                puzzle = "I96Dl1DzZU"
            Case 197
                puzzle = "ItDn9DiZU"
            Case 198
                puzzle = "H87Ej1E97ZT"
            Case 199
                puzzle = "I69D521DpZU"
            ' i = 199, 449 and 699 all leave remainder 199 under a0574 = 3 and return this entry.
            Case 200
                puzzle = "H<E4pEwZT"
            Case 201
                puzzle = "I15D152D32ZU"
            Case 202
                puzzle = "I87D659D89ZU"
            Case 203
                puzzle = "H59E973E51ZT"
            Case 204
                puzzle = "I13D432DjZU"
            Case 205
                puzzle = "HpE<7E69ZT"
            Case 206
                puzzle = "H15Ep6EoZT"
            Case 207
                puzzle = "I21D163D21ZU"
            Case 208
                puzzle = "I68Dm1D98ZU"
            Case 209
                puzzle = "I21D984D79ZU"
            ' a0574 = 3 with i = 209 gives 210. Under a0574 = 4, i = -41 gives 250 - 41 + 1 = 210.
            Case 210
                puzzle = "I87D?1DpZU"
            Case 211
                puzzle = "I14D132DlZU"
            Case 212
                puzzle = "I32Dp4D15ZU"
            Case 213
                puzzle = "IpD6<D87ZU"
            Case 214
                puzzle = "H97E216EoZT"
            Case 215
                puzzle = "H15Ez9E97ZT"
            Case 216
                puzzle = "I97D678D86ZU"
            Case 217
                puzzle = "I49D698D78ZU"
            Case 218
                puzzle = "IzD589DiZU"
            Case 219
                puzzle = "H95E2hEoZT"
            ' Remainder 219 under a0574 = 3 selects this entry, for example i = 219 or i = 469.
            Case 220
                puzzle = "IjD689D89ZU"
            Case 221
                puzzle = "HiEn1EwZT"
            Case 222
                puzzle = "I15D143D?ZU"
            Case 223
                puzzle = "I<D<4DuZU"
            Case 224
                puzzle = "H97E598E67ZT"
            Case 225
                puzzle = "H21Es1E?ZT"
            Case 226
                puzzle = "HvE?1EwZT"
            Case 227
                puzzle = "H89E4pE82ZT"
            Case 228
                puzzle = "I89D957D69ZU"
            Case 229
                puzzle = "IpD876D69ZU"
            ' a0574 = 3 with i = 229 gives 230. Under a0574 = 4, i = -21 gives 250 - 21 + 1 = 230.
            Case 230
                puzzle = "I?Dp4D15ZU"
            Case 231
                puzzle = "IpD796D95ZU"
            Case 232
                puzzle = "I21Dk3DvZU"
            Case 233
                puzzle = "I97Dz9D96ZU"
            Case 234
                puzzle = "I15D<9D?ZU"
            Case 235
                puzzle = "H96E876E98ZT"
            Case 236
                puzzle = "IvD173DoZU"
            Case 237
                puzzle = "I98D1,DnZU"
            Case 238
                puzzle = "H98Ex1E93ZT"
            Case 239
                puzzle = "HjEh2E96ZT"
            ' a0574 = 3 reaches this entry when i Mod 250 = 239, for example i = 239 or i = 489.
            Case 240
                puzzle = "I14D132DjZU"
            Case 241
                puzzle = "I<D749D96ZU"
            Case 242
                puzzle = "I86D859D97ZU"
            Case 243
                puzzle = "I<D879D92ZU"
            Case 244
                puzzle = "H89E957E69ZT"
            ' a0574 = 3 with i = 244 gives 245. Under a0574 = 4, i = -6 gives 250 - 6 + 1 = 245,
            ' so a small negative i there lands near the end of this first window.
            Case 245
                puzzle = "H21E163E21ZT"
            Case 246
                puzzle = "I79D614D92ZU"
            Case 247
                puzzle = "IiD<7DjZU"
            Case 248
                puzzle = "H95E821EwZT"
            ' a0574 = 3 reaches this entry when i Mod 250 = 248.
            Case 249
                puzzle = "H91E8oE68ZT"
            ' Under a0574 = 4, i = -1 lands here, because 250 - 1 + 1 = 250. This is the highest
            ' entry that a negative i reaches under that value. Under a0574 = 3, i = -1 gives 0,
            ' which matches no Case.
            Case 250
                puzzle = "I49D9tD71ZU"
            ' This is the first entry that a0574 = 4 reaches, when i Mod 250 = 0.
            Case 251
                ' a0574 = 4 also returns this entry for negative multiples of 250, such as i =
                ' -500, because -500 Mod 250 = 0. a0574 = 5 cannot reach it, because its negative
                ' range stops at 252.
                puzzle = "H<5Ds9E1rDt9ZJ"
            ' a0574 = 4 with i = 1 gives 250 + 1 + 1 = 252. It is also the lowest entry that a0574
            ' = 5 can reach: i = -249 gives 500 - 249 + 1 = 252.
            Case 252
                puzzle = "H7pD983E721D967ZJ"
            Case 253
                puzzle = "H59Ek17Ch79EnZJ"
            Case 254
                puzzle = "J86Cp62C8579C93ZL"
            Case 255
                puzzle = "H<7D978E<3Du8ZJ"
            Case 256
                puzzle = "H61E9785C5213E21ZJ"
            Case 257
                puzzle = "J<CkpCh96C89ZL"
            Case 258
                puzzle = "J79C9r8C7213C81ZL"
            Case 259
                puzzle = "Io8D164C1qD,8ZK"
            ' a0574 = 4 reaches this entry for i = 9 or i = 259, both with remainder 9. Under
            ' a0574 = 5, i = -241 gives 500 - 241 + 1 = 260.
            Case 260
                puzzle = "H859D6mE<6Dt9ZJ"
            Case 261
                puzzle = "J14C6849C1532CoZL"
            Case 262
                puzzle = "Hu7D172E849D6<ZJ"
            Case 263
                puzzle = "I598D,1C9zD617ZK"
            Case 264
                puzzle = "J79C9687C3k1C71ZL"
            Case 265
                puzzle = "H172Dn9E3<D9tZJ"
            Case 266
                puzzle = "JoC9657C62hC51ZL"
            Case 267
                puzzle = "Iu8D172C498D<5ZK"
            Case 268
                puzzle = "J15C5869Ci32CjZL"
            Case 269
                puzzle = "J<C8s9C4<3C95ZL"
            ' a0574 = 4 with i = 19 gives 270. Under a0574 = 5, i = -231 also gives 500 - 231 + 1
            ' = 270.
            Case 270
                puzzle = "H598D1wE879Dp4ZJ"
            Case 271
                puzzle = "I321D145C821D958ZK"
            Case 272
                puzzle = "J86Cn95C5978C<ZL"
            Case 273
                puzzle = "H51E9213C87uE78ZJ"
            Case 274
                puzzle = "J13C1532Cn79C69ZL"
            Case 275
                puzzle = "I162D497C958D<5ZK"
            Case 276
                puzzle = "J21C8965Cl14ChZL"
            Case 277
                puzzle = "I721D892C7pD893ZK"
            Case 278
                puzzle = "H21E9586C7u8EuZJ"
            Case 279
                puzzle = "H79Eh59Cs<EtZJ"
            ' Remainder 29 under a0574 = 4 selects this entry, for example i = 29 or i = 279. If
            ' a0574 is outside 3 to 8, i = 280 reaches it directly.
            Case 280
                puzzle = "J59C79tCn13C13ZL"
            Case 281
                puzzle = "In9Di7Cj7D1qZK"
            Case 282
                puzzle = "I984D6<C1wDt4ZK"
            Case 283
                puzzle = "Hu8Dh6E792D521ZJ"
            Case 284
                puzzle = "Ij3D689Cy9D215ZK"
            Case 285
                puzzle = "H21E3o1C7z6E62ZJ"
            Case 286
                puzzle = "I985D?1C982D871ZK"
            Case 287
                puzzle = "H<5D5tE891D162ZJ"
            Case 288
                puzzle = "J85C8o7C71wC94ZL"
            Case 289
                puzzle = "J79Cj13C7985ChZL"
            ' a0574 = 4 with i = 39 gives 290. Under a0574 = 5, i = -211 gives 500 - 211 + 1 =
            ' 290.
            Case 290
                puzzle = "H<6Dn9E1wDz3ZJ"
            Case 291
                puzzle = "HzE1x2Co87E95ZJ"
            Case 292
                puzzle = "I597Dm1C978D215ZK"
            Case 293
                puzzle = "H9nDp7E697Dr1ZJ"
            Case 294
                puzzle = "J14C15?Cz69C69ZL"
            Case 295
                puzzle = "J<C3<6C9m8C87ZL"
            Case 296
                puzzle = "H59E1763C7892E51ZJ"
            Case 297
                puzzle = "J69Cn13Cx21CiZL"
            Case 298
                puzzle = "I5<D8uCu8D172ZK"
            Case 299
                puzzle = "Hm1D153E821D983ZJ"
            ' i = 49, 299 and 549 all leave remainder 49 under a0574 = 4 and return this entry.
            Case 300
                puzzle = "H97E6981C8672E96ZJ"
            Case 301
                puzzle = "H15Es21C4932E14ZJ"
            Case 302
                puzzle = "I679D157C9zD7oZK"
            Case 303
                puzzle = "H958D621E795D172ZJ"
            Case 304
                puzzle = "I162Dt9C<3Dl9ZK"
            Case 305
                puzzle = "I9nD6<C143Dt5ZK"
            Case 306
                puzzle = "Hw1D967Ew1D163ZJ"
            Case 307
                puzzle = "H<7Du8E153Du8ZJ"
            Case 308
                puzzle = "Hp4D869Ep6Dz9ZJ"
            Case 309
                puzzle = "J91C7983C1s2CtZL"
            ' a0574 = 4 with i = 59 gives 310. Under a0574 = 5, i = -191 gives 500 - 191 + 1 =
            ' 310.
            Case 310
                puzzle = "J<C5?1C7i8C95ZL"
            Case 311
                puzzle = "H15E4n1C2143E95ZJ"
            Case 312
                puzzle = "J32C8i7C3k1C96ZL"
            Case 313
                puzzle = "Ho8D1wEu7D869ZJ"
            Case 314
                puzzle = "J89C9578C83<C51ZL"
            Case 315
                puzzle = "H92E8497Cp62E51ZJ"
            Case 316
                puzzle = "I321D975C683Dm1ZK"
            Case 317
                puzzle = "I<7D689C9mD8uZK"
            Case 318
                puzzle = "JvC49<C14?CnZL"
            Case 319
                puzzle = "H59E9851C8794E85ZJ"
            ' a0574 = 4 reaches this entry when i Mod 250 = 69, for example i = 69 or i = 319.
            Case 320
                puzzle = "Il1D698C6<D9tZK"
            Case 321
                puzzle = "J<C8i7C5?1C93ZL"
            Case 322
                puzzle = "I1wDs1C<5Dy9ZK"
            Case 323
                puzzle = "H21E8213C96tE69ZJ"
            Case 324
                puzzle = "JpCz96C<83CoZL"
            Case 325
                puzzle = "H32E84uC9<5EhZJ"
            Case 326
                puzzle = "H15Es21C5897E83ZJ"
            Case 327
                puzzle = "Hm1D,2E5pD964ZJ"
            Case 328
                puzzle = "H<E5984CnvE95ZJ"
            Case 329
                puzzle = "H71E4n1C9574E92ZJ"
            ' a0574 = 4 with i = 79 gives 330. Under a0574 = 5, i = -171 gives 500 - 171 + 1 =
            ' 330.
            Case 330
                puzzle = "H14Eo61C6894E82ZJ"
            Case 331
                puzzle = "I162D698C978D6mZK"
            Case 332
                puzzle = "JwC3i8C5879C<ZL"
            Case 333
                puzzle = "HvE9758C8214E?ZJ"
            Case 334
                puzzle = "J13Cn79C14mC69ZL"
            Case 335
                puzzle = "H21E85uC9213EjZJ"
            Case 336
                puzzle = "J16C97nC6849C59ZL"
            Case 337
                puzzle = "J?CjhC7849CiZL"
            Case 338
                puzzle = "J69C9758C64<C89ZL"
            Case 339
                puzzle = "H96Ev62C8o7E89ZJ"
            ' Remainder 89 under a0574 = 4 selects this entry, for example i = 89 or i = 339.
            Case 340
                puzzle = "H95E21,C8759E16ZJ"
            Case 341
                puzzle = "H6<D859El1D689ZJ"
            Case 342
                puzzle = "H983D7pE958D6mZJ"
            Case 343
                puzzle = "H9zD821E679D165ZJ"
            Case 344
                puzzle = "J68C9857C3<5C79ZL"
            Case 345
                puzzle = "H49E6897C15wE81ZJ"
            Case 346
                puzzle = "Ho8D162E859D215ZJ"
            Case 347
                puzzle = "H96E7k1C8i7E82ZJ"
            Case 348
                puzzle = "JjC79zCn13C13ZL"
            Case 349
                puzzle = "I154D3<Cy9D<4ZK"
            ' a0574 = 4 with i = 99 gives 350. Under a0574 = 5, i = -151 gives 500 - 151 + 1 =
            ' 350.
            Case 350
                puzzle = "H986D3jE3iD<5ZJ"
            Case 351
                puzzle = "H984D621E986D521ZJ"
            Case 352
                puzzle = "Ip6Dz9Cp6D<4ZK"
            Case 353
                puzzle = "I321D964Ch3Dk1ZK"
            Case 354
                puzzle = "JpC4985C1u2C68ZL"
            Case 355
                puzzle = "H968D795E4<D896ZJ"
            Case 356
                puzzle = "I689Dk1C216D,9ZK"
            Case 357
                puzzle = "Hz9D<4E584D152ZJ"
            Case 358
                puzzle = "J21C1543Cm14C69ZL"
            Case 359
                puzzle = "H9tD679Ej1D163ZJ"
            ' a0574 = 4 reaches this entry for i = 109 or i = 359. If a0574 is outside 3 to 8, i =
            ' 360 selects it directly.
            Case 360
                puzzle = "J83C7894ClvCiZL"
            Case 361
                puzzle = "H69E1u2Cm86E71ZJ"
            Case 362
                puzzle = "J15C9457C8<3CwZL"
            Case 363
                puzzle = "H86E9782C3k1E95ZJ"
            Case 364
                puzzle = "I496Dk1Cp4D978ZK"
            Case 365
                puzzle = "H92E8695C5172E51ZJ"
            Case 366
                puzzle = "J<Ch97C?61C69ZL"
            Case 367
                puzzle = "H79ExkC9817E69ZJ"
            Case 368
                puzzle = "J69C6172C8o7C94ZL"
            Case 369
                puzzle = "J87Cn96C1y2C89ZL"
            ' a0574 = 4 with i = 119 gives 370. Under a0574 = 5, i = -131 gives 500 - 131 + 1 =
            ' 370.
            Case 370
                puzzle = "H<4D679Ey9Dh2ZJ"
            Case 371
                puzzle = "HhEj15C6958EuZJ"
            Case 372
                puzzle = "HwE83<C9<4EpZJ"
            Case 373
                puzzle = "H975D821E9yD8oZJ"
            Case 374
                puzzle = "Hy9D216E689D214ZJ"
            Case 375
                puzzle = "H849D<3E589D1xZJ"
            Case 376
                puzzle = "H172D498E5<D843ZJ"
            Case 377
                puzzle = "H69E1s2Ct97EvZJ"
            Case 378
                puzzle = "Hm1D598E859D4kZJ"
            Case 379
                puzzle = "J93C5987Ck61ChZL"
            ' Remainder 129 under a0574 = 4 selects this entry, for example i = 129 or i = 379.
            Case 380
                puzzle = "I978D<4C786Dm1ZK"
            Case 381
                puzzle = "H69E15mCn59EhZJ"
            Case 382
                puzzle = "J97C9z6C5,1C81ZL"
            Case 383
                puzzle = "J98C8569C1q2C21ZL"
            Case 384
                puzzle = "H61E8k1C9z3E96ZJ"
            Case 385
                puzzle = "H32E95<C8<3E51ZJ"
            Case 386
                puzzle = "H8<D9tEj1D893ZJ"
            Case 387
                puzzle = "H597D153E687D895ZJ"
            Case 388
                puzzle = "H9zD513Em1Du8ZJ"
            Case 389
                puzzle = "I7<D859C152D694ZK"
            ' a0574 = 4 with i = 139 gives 390. Under a0574 = 5, i = -111 gives 500 - 111 + 1 =
            ' 390.
            Case 390
                puzzle = "J79C9r8C8<3CwZL"
            Case 391
                puzzle = "J97C1572Cu86CnZL"
            Case 392
                puzzle = "I869D621C?1D793ZK"
            Case 393
                puzzle = "I498D152C498D<7ZK"
            Case 394
                puzzle = "H95E8o5C5172E81ZJ"
            Case 395
                puzzle = "J15C<sC6849CmZL"
            Case 396
                puzzle = "J86Cv72C8697C92ZL"
            Case 397
                puzzle = "JjC8965C64<C97ZL"
            ' This is the entry that i = Integer.MaxValue reaches under a0574 = 4: the remainder
            ' is 147, and 250 + 147 + 1 = 398.
            Case 398
                puzzle = "H597D1wEp4D859ZJ"
            Case 399
                puzzle = "I<8Dt9C8oD957ZK"
            ' a0574 = 4 with i = 149 gives 400. Under a0574 = 5, i = -101 gives 500 - 101 + 1 =
            ' 400. a0574 = 6 cannot reach it, because its negative range starts at 402.
            Case 400
                puzzle = "H79E5214C98sE69ZJ"
            Case 401
                puzzle = "H93E8493Cv62E71ZJ"
            ' This is the lowest entry that a0574 = 6 can reach: i = -349 gives 750 - 349 + 1 =
            ' 402. Under a0574 = 4, the same entry comes from i = 151.
            Case 402
                puzzle = "H51E8x9C32hEjZJ"
            Case 403
                puzzle = "H984D761E975D321ZJ"
            Case 404
                puzzle = "I8uD4<C597D172ZK"
            Case 405
                puzzle = "I859Dp5C1wD496ZK"
            Case 406
                puzzle = "J87C8596CpwC93ZL"
            Case 407
                puzzle = "J15C7569C5<7C92ZL"
            Case 408
                puzzle = "H<6D849E589D<8ZJ"
            Case 409
                puzzle = "J79C5967C13kCnZL"
            ' Three a0574 values reach this entry. a0574 = 4 with i = 159 gives 410, a0574 = 5
            ' with i = -91 gives 500 - 91 + 1 = 410, and a0574 = 6 with i = -341 gives 750 - 341 +
            ' 1 = 410.
            Case 410
                puzzle = "H1rD798E798D856ZJ"
            Case 411
                puzzle = "I<7Dz9Cn9D<5ZK"
            Case 412
                puzzle = "JhCn79C15jCuZL"
            Case 413
                puzzle = "Hz9D152E4<D9,ZJ"
            Case 414
                puzzle = "H8uD513Em1D985ZJ"
            Case 415
                puzzle = "H59Ez97C1y2E61ZJ"
            Case 416
                puzzle = "H214D1rE687Do8ZJ"
            Case 417
                puzzle = "I897D689Ci7D216ZK"
            Case 418
                puzzle = "J97C7?1C9586C51ZL"
            Case 419
                puzzle = "H983D7<E967D7<ZJ"
            ' a0574 = 4 reaches this entry when i Mod 250 = 169, for example i = 169 or i = 419.
            Case 420
                puzzle = "H579D<5Et9D167ZJ"
            Case 421
                puzzle = "J15C5<7C9j8C86ZL"
            Case 422
                puzzle = "J13C5<4C8s9C96ZL"
            Case 423
                puzzle = "H751D974E9sD869ZJ"
            Case 424
                puzzle = "JjC9856C8579C79ZL"
            Case 425
                puzzle = "Iu8D172C958D7lZK"
            Case 426
                puzzle = "I9tD7iC987D762ZK"
            Case 427
                puzzle = "H72E9786Cv52E95ZJ"
            Case 428
                puzzle = "H59E1y2Cn97E61ZJ"
            Case 429
                puzzle = "J95Co87C1452CtZL"
            ' a0574 = 4 with i = 179 gives 430. Under a0574 = 5, i = -71 gives 430, and under
            ' a0574 = 6, i = -321 gives 750 - 321 + 1 = 430.
            Case 430
                puzzle = "Ht9D<3E172Dz3ZJ"
            Case 431
                puzzle = "H97E8179C3215EnZJ"
            Case 432
                puzzle = "I8uD4?C496Dk1ZK"
            Case 433
                puzzle = "H15Eu85CnpE92ZJ"
            Case 434
                puzzle = "J13Cz79C1532C69ZL"
            Case 435
                puzzle = "H859D7<El1D789ZJ"
            Case 436
                puzzle = "J21C7213C8496C61ZL"
            Case 437
                puzzle = "J97C9786C61wC83ZL"
            Case 438
                puzzle = "HjE1q2C7894E81ZJ"
            Case 439
                puzzle = "Iu8D132C,8D<6ZK"
            ' Remainder 189 under a0574 = 4 selects this entry, for example i = 189 or i = 439.
            Case 440
                puzzle = "J98Cl14C4987ChZL"
            Case 441
                puzzle = "J89C1732Cz97C69ZL"
            Case 442
                puzzle = "I985Dl1C549D1,ZK"
            Case 443
                puzzle = "H2hD1wEl1D698ZJ"
            Case 444
                puzzle = "I8uD6<Co8D172ZK"
            Case 445
                puzzle = "Hk1D974E621D9tZJ"
            Case 446
                puzzle = "Hm1Du8E<4D8uZJ"
            Case 447
                puzzle = "J82C3j1C8i5C96ZL"
            Case 448
                puzzle = "J13Co78C16jC78ZL"
            Case 449
                puzzle = "J87Cj16Ct69CiZL"
            ' a0574 = 4 with i = 199 gives 450. Under a0574 = 6, i = -301 gives 750 - 301 + 1 =
            ' 450.
            Case 450
                puzzle = "J79C96nC4p5C71ZL"
            Case 451
                puzzle = "H79E96hC58mE69ZJ"
            Case 452
                puzzle = "J83Cp62C8491C92ZL"
            Case 453
                puzzle = "I5pD9nCn1D975ZK"
            Case 454
                puzzle = "J96C6984C2143C13ZL"
            Case 455
                puzzle = "H984D7<E769D915ZJ"
            Case 456
                puzzle = "In9D<7C7uD956ZK"
            Case 457
                puzzle = "J96C21sC1589C32ZL"
            Case 458
                puzzle = "Ip6D689C<4D7<ZK"
            Case 459
                puzzle = "H5<D9zE698Dl1ZJ"
            ' a0574 = 4 reaches this entry for i = 209 or i = 459. If a0574 is outside 3 to 8, i =
            ' 460 reaches it directly.
            Case 460
                puzzle = "J79C6i8C7n6C96ZL"
            Case 461
                puzzle = "H958D6<E497Dm1ZJ"
            Case 462
                puzzle = "J51C7z9C8i6C95ZL"
            Case 463
                puzzle = "I217D8uCo5D172ZK"
            Case 464
                puzzle = "H87E4<7C9m8EiZJ"
            Case 465
                puzzle = "H13Et21C6984E96ZJ"
            Case 466
                puzzle = "J15C9y8C3<6C72ZL"
            Case 467
                puzzle = "H13En13C79nEuZJ"
            Case 468
                puzzle = "J13C5967C13jCnZL"
            Case 469
                puzzle = "H96E8l9C6<3EhZJ"
            ' a0574 = 4 with i = 219 gives 470. Under a0574 = 5, i = -31 gives 500 - 31 + 1 = 470.
            Case 470
                puzzle = "H89E3<9C9s8E13ZJ"
            Case 471
                puzzle = "J89Cu21C5897C15ZL"
            Case 472
                puzzle = "H215D689Et9D2hZJ"
            Case 473
                puzzle = "I4pD9lC987D761ZK"
            Case 474
                puzzle = "I217D849C496D162ZK"
            Case 475
                puzzle = "J87C8o6Cv72C96ZL"
            Case 476
                puzzle = "J97C1789Ck61C69ZL"
            Case 477
                puzzle = "H79E1752Cn97E71ZJ"
            Case 478
                puzzle = "Hl1D683Ew1D987ZJ"
            Case 479
                puzzle = "H892D971E5sD849ZJ"
            ' Remainder 229 under a0574 = 4 selects this entry, for example i = 229 or i = 479.
            Case 480
                puzzle = "Iq1D172C9zD<9ZK"
            Case 481
                puzzle = "J51C8694C6h2C93ZL"
            Case 482
                puzzle = "JpC5h2C8u7C96ZL"
            Case 483
                puzzle = "J96C9875Cp52C79ZL"
            Case 484
                puzzle = "H859D4<E975Dn1ZJ"
            Case 485
                puzzle = "H51E6981C9875E92ZJ"
            Case 486
                puzzle = "Hn9D<3Et9D1wZJ"
            Case 487
                puzzle = "J97C7132C9785C52ZL"
            Case 488
                puzzle = "H721D9zE1wD598ZJ"
            Case 489
                puzzle = "J79C79tCn13C13ZL"
            ' a0574 = 4 with i = 239 gives 490. Under a0574 = 6, i = -261 gives 750 - 261 + 1 =
            ' 490.
            Case 490
                puzzle = "HpE14uCwhEjZJ"
            Case 491
                puzzle = "H96E3<6C8,9EhZJ"
            Case 492
                puzzle = "H51E96zC73kEiZJ"
            Case 493
                puzzle = "I974D8<C974D762ZK"
            Case 494
                puzzle = "H675D896E6<D8uZJ"
            Case 495
                puzzle = "I1qD598C798D<7ZK"
            Case 496
                puzzle = "Hn9D172E214D9tZJ"
            Case 497
                puzzle = "Iq1D896C4<D<7ZK"
            ' a0574 = 4 with i = 247 gives 498. Under a0574 = 6, i = -253 reaches it too, since
            ' 750 - 253 + 1 = 498.
            Case 498
                puzzle = "H91E6213C85uEmZJ"
            ' a0574 = 4 reaches this entry when i Mod 250 = 248.
            Case 499
                puzzle = "HoE1732C5621E64ZJ"
            ' a0574 = 4 with i = 249 gives 500. Under a0574 = 5, i = -1 gives 500 - 1 + 1 = 500,
            ' and under a0574 = 6, i = -251 gives 750 - 251 + 1 = 500.
            Case 500
                puzzle = "JhC86oC9845C51ZL"
            ' This is the first entry that a0574 = 5 reaches, when i Mod 250 = 0.
            Case 501
                ' The same i can pick this entry under two values. i = -250 gives 500 + 0 + 1 =
                ' 501 under a0574 = 5, and 750 - 250 + 1 = 501 under a0574 = 6.
                puzzle = "H614D849En1E753D521Z@"
            ' a0574 = 5 with i = 1 gives 502. Under a0574 = 6, i = -249 gives 750 - 249 + 1 = 502.
            Case 502
                puzzle = "Hz9D<4E132Ej1Di3Z@"
            Case 503
                puzzle = "I32D9nD81s2D163D49ZA"
            Case 504
                puzzle = "Hn9D<3E<9Ez9D163Z@"
            Case 505
                puzzle = "Jt9D4kC321C9zD721ZB"
            Case 506
                puzzle = "H71E859D9xnDp6E69Z@"
            Case 507
                puzzle = "H<7D?4E1uE1rD589Z@"
            Case 508
                puzzle = "Jw1D213C768C163Dn1ZB"
            Case 509
                puzzle = "I?Do8Dh579D796D98ZA"
            ' a0574 = 5 reaches this entry when i Mod 250 = 9, for example i = 9 or i = 509.
            Case 510
                puzzle = "J?1D598C687C713D921ZB"
            Case 511
                puzzle = "H321D216E9yEu8Dk1Z@"
            Case 512
                puzzle = "JjE<9Bjp6Bu6E84ZB"
            Case 513
                puzzle = "K87Du8B97k6B321D81ZC"
            Case 514
                puzzle = "HpEx9D<8uD215EmZ@"
            Case 515
                puzzle = "J79E579B64<7B894E82ZB"
            Case 516
                puzzle = "I87D896D43m1D965D89ZA"
            Case 517
                puzzle = "I?D214D789wD821D51ZA"
            Case 518
                puzzle = "I14D<3Dr821D965D71ZA"
            Case 519
                puzzle = "H92E8iD67849D214ElZ@"
            ' a0574 = 5 with i = 19 gives 520. Under a0574 = 6, i = -231 gives 750 - 231 + 1 =
            ' 520.
            Case 520
                puzzle = "H69E152Dn794Dh2E51Z@"
            Case 521
                puzzle = "J215D8oC897C<3Dp6ZB"
            Case 522
                puzzle = "H71E986D8?51D985E96Z@"
            Case 523
                puzzle = "H96Ew1D84967D896E49Z@"
            Case 524
                puzzle = "K97D172Bi685Bt2DjZC"
            Case 525
                puzzle = "IwD791D984mD659D71ZA"
            Case 526
                puzzle = "J71E859B1xkB5<EuZB"
            Case 527
                puzzle = "H521D976E984E521D913Z@"
            Case 528
                puzzle = "KiD154Bv3mB964D82ZC"
            Case 529
                puzzle = "HwE8<D95x8D<3EiZ@"
            ' Remainder 29 under a0574 = 5 selects this entry, for example i = 29 or i = 279. If
            ' a0574 is outside 3 to 8, i = 530 reaches it directly.
            Case 530
                puzzle = "J3jD749Cw1C968D721ZB"
            Case 531
                puzzle = "H97E6<D8j79D164E87Z@"
            Case 532
                puzzle = "K79D521B5l13B8iD96ZC"
            Case 533
                puzzle = "H?E968D6<74D<3EvZ@"
            Case 534
                puzzle = "J68E498Bhq2Bk1E95ZB"
            Case 535
                puzzle = "J216Dz9C869C973D891ZB"
            Case 536
                puzzle = "H82E6<D9r87Di2EpZ@"
            Case 537
                puzzle = "H679D957E9tEm1Di3Z@"
            Case 538
                puzzle = "J4pD596Cs8Cy9Do8ZB"
            Case 539
                puzzle = "IzD497Dn6pD964DvZA"
            ' a0574 = 5 with i = 39 gives 540. Under a0574 = 6, i = -211 gives 750 - 211 + 1 =
            ' 540.
            Case 540
                puzzle = "K69D6<B<7,B498DnZC"
            Case 541
                puzzle = "JwEp5B459tB<5EhZB"
            Case 542
                puzzle = "K61D892B86954B713D93ZC"
            Case 543
                puzzle = "I79D9tD61495D162D78ZA"
            Case 544
                puzzle = "J51E9sB95768B713EnZB"
            Case 545
                puzzle = "J683Dm1C8iC164D593ZB"
            Case 546
                puzzle = "H985D6vE921E4pD796Z@"
            Case 547
                puzzle = "HwE967D813lD879E14Z@"
            Case 548
                puzzle = "I21Do8Dh769D2hD92ZA"
            Case 549
                puzzle = "I98Dn1D,6<D5jD96ZA"
            ' a0574 = 5 reaches this entry for i = 49 or i = 299, both with remainder 49.
            Case 550
                puzzle = "J95E3<Bq8jB216EmZB"
            Case 551
                puzzle = "K96D532Bm,1B498DhZC"
            Case 552
                puzzle = "H987D621E9tE215Dw1Z@"
            Case 553
                puzzle = "I98D821D98745D986D51ZA"
            Case 554
                puzzle = "I59D9h7C8*?Cm14D96ZA"
            Case 555
                puzzle = "HtE172Do8sD978EiZ@"
            Case 556
                puzzle = "IjD215D16859D7<D92ZA"
            Case 557
                puzzle = "J15E869Bv592B967EoZB"
            Case 558
                puzzle = "H78E614D9n71D982E94Z@"
            Case 559
                puzzle = "HjE678D163jD971E<Z@"
            ' a0574 = 5 with i = 59 gives 560. Under a0574 = 6, i = -191 gives 750 - 191 + 1 =
            ' 560.
            Case 560
                puzzle = "J794D968C458C9nD713ZB"
            Case 561
                puzzle = "I98D<5Dx957D798D68ZA"
            Case 562
                puzzle = "H498Dh2E7<E743D3<Z@"
            Case 563
                puzzle = "HjEh2D79568D3iElZ@"
            Case 564
                puzzle = "J95D8794B1*83Bk14D92ZB"
            Case 565
                puzzle = "H13Ej3Dv583D132E91Z@"
            Case 566
                puzzle = "H6pD978E9zEl1D598Z@"
            Case 567
                puzzle = "J?E498Bu684B173E61ZB"
            Case 568
                puzzle = "H759D?8E152E749Dv6Z@"
            Case 569
                puzzle = "IpD5l3C9f<C<54D<ZA"
            ' Remainder 69 under a0574 = 5 selects this entry, for example i = 69 or i = 569.
            Case 570
                puzzle = "H152D597E8uE1wDy1Z@"
            Case 571
                puzzle = "I97D569Dh6?D869D51ZA"
            Case 572
                puzzle = "H96E5?D8<43D<4E15Z@"
            Case 573
                puzzle = "H6<D896E8<E964D3<Z@"
            Case 574
                puzzle = "I79D163Du6zD8oD71ZA"
            Case 575
                puzzle = "H97E7iD83214D8mE69Z@"
            Case 576
                puzzle = "H51E821D973nD214EuZ@"
            Case 577
                puzzle = "H986Dw1E976E9tD896Z@"
            Case 578
                puzzle = "I45D589D176?D7iD84ZA"
            Case 579
                puzzle = "K<D4?B4h56B859D93ZC"
            ' a0574 = 5 with i = 79 gives 580. Under a0574 = 6, i = -171 gives 750 - 171 + 1 =
            ' 580.
            Case 580
                puzzle = "H6<D978Ek1E621D9tZ@"
            Case 581
                puzzle = "H96Ep4D8o17D869EjZ@"
            Case 582
                puzzle = "H79E1xD68975D897E89Z@"
            Case 583
                puzzle = "H896Dl1E5pE521D?8Z@"
            Case 584
                puzzle = "H792D986E759E162Dz3Z@"
            Case 585
                puzzle = "I59D6<D8jpD8<D79ZA"
            Case 586
                puzzle = "I96Dk7Dz976D894DzZA"
            Case 587
                puzzle = "J892D321C891C697D132ZB"
            Case 588
                puzzle = "KjD217B<4tBl3D51ZC"
            Case 589
                puzzle = "I13D857D9,21D985D51ZA"
            ' a0574 = 5 reaches this entry when i Mod 250 = 89, for example i = 89 or i = 339.
            Case 590
                puzzle = "J59E162B6h79B957EoZB"
            Case 591
                puzzle = "Hy9Do8E867E,1D798Z@"
            Case 592
                puzzle = "H986D613E9zE897D965Z@"
            Case 593
                puzzle = "J76D6958B6!97B9s8D49ZB"
            Case 594
                puzzle = "J978D621C4pC817D968ZB"
            Case 595
                puzzle = "H983D871E9zEk1D975Z@"
            Case 596
                puzzle = "Jz9Dp7C859C9pD892ZB"
            Case 597
                puzzle = "J621D982C987C685D873ZB"
            Case 598
                puzzle = "HjE<6D6h?D987E98Z@"
            Case 599
                puzzle = "H15E698Dmq1D172E97Z@"
            ' a0574 = 5 with i = 99 gives 600. Under a0574 = 6, i = -151 gives 750 - 151 + 1 =
            ' 600.
            Case 600
                puzzle = "H153D3<Ej1E9zD521Z@"
            Case 601
                puzzle = "K59D867B8o16B514D95ZC"
            Case 602
                puzzle = "K14D659Bt<7Bi2DlZC"
            Case 603
                puzzle = "I59D9nD516?Dv6D75ZA"
            Case 604
                puzzle = "Hu7D1wE869E152Dz7Z@"
            Case 605
                puzzle = "K97D1wB95786B3jD81ZC"
            Case 606
                puzzle = "H984D721E968E598Dl1Z@"
            Case 607
                puzzle = "J87E598Bo451B172E81ZB"
            Case 608
                puzzle = "H597D1wE7<Ep4D859Z@"
            Case 609
                puzzle = "J68E795Bt172B152E93ZB"
            ' Remainder 109 under a0574 = 5 selects this entry, for example i = 109 or i = 359.
            Case 610
                puzzle = "H795D967E8rEj1Di3Z@"
            Case 611
                puzzle = "I15D163Dun6D798D15ZA"
            Case 612
                puzzle = "H<6Dz9E145E796D879Z@"
            Case 613
                puzzle = "I79D987D85s9Dl3DiZA"
            Case 614
                puzzle = "K98D1xB58y9B172D69ZC"
            Case 615
                puzzle = "J759D215C983C5pD983ZB"
            Case 616
                puzzle = "J68Ei7B78,9B974EwZB"
            Case 617
                puzzle = "J215Dz9C759C621D913ZB"
            Case 618
                puzzle = "J849D213C1wC9sD689ZB"
            Case 619
                puzzle = "HkEu8Dh4?D9vE<Z@"
            ' a0574 = 5 with i = 119 gives 620. Under a0574 = 6, i = -131 gives 750 - 131 + 1 =
            ' 620.
            Case 620
                puzzle = "H7pD987E?1E9sDj1Z@"
            Case 621
                puzzle = "H2hDx9Ek1E768D6mZ@"
            Case 622
                puzzle = "H21Ei2D789xD8oEhZ@"
            Case 623
                puzzle = "JiEm1B1qwB214E69ZB"
            Case 624
                puzzle = "K79Do8B8v52B976D69ZC"
            Case 625
                puzzle = "HvE1,Dmr1D172E94Z@"
            Case 626
                puzzle = "H68Ei8Dm163Dm1E96Z@"
            Case 627
                puzzle = "H13E598Dm986D432E91Z@"
            Case 628
                puzzle = "H?4D9zE<7E162Du8Z@"
            Case 629
                puzzle = "I89E1543B1e21B?17E51ZA"
            ' a0574 = 5 reaches this entry for i = 129 or i = 629. If a0574 is outside 3 to 8, i =
            ' 630 selects it directly.
            Case 630
                puzzle = "I21D713D8x97D789DjZA"
            Case 631
                puzzle = "H7<D849Em1E5vD8kZ@"
            Case 632
                puzzle = "J97E849B1sjB216E95ZB"
            Case 633
                puzzle = "I13D,1D<549D216DwZA"
            Case 634
                puzzle = "Hk1D498E876Ew1D913Z@"
            Case 635
                puzzle = "KwD598B85679B4<D92ZC"
            Case 636
                puzzle = "H61E8pD96,8D217EoZ@"
            Case 637
                puzzle = "KjD689Bmp6Bu1D13ZC"
            Case 638
                puzzle = "HpEk1D1xqD214E21Z@"
            Case 639
                puzzle = "J78E3mBsi8B<4E<ZB"
            ' a0574 = 5 with i = 139 gives 640. Under a0574 = 6, i = -111 gives 750 - 111 + 1 =
            ' 640.
            Case 640
                puzzle = "J49E589B9x78B857EiZB"
            Case 641
                puzzle = "K79D9hB498sB143D87ZC"
            Case 642
                puzzle = "H59E1qDn9sD8oEhZ@"
            Case 643
                puzzle = "H7pD984E9tEj1D798Z@"
            Case 644
                puzzle = "KpD698B1twBt9D69ZC"
            Case 645
                puzzle = "Ht9D1wE974E3<D<4Z@"
            Case 646
                puzzle = "H59Ej3Dhl3D132EvZ@"
            Case 647
                puzzle = "Jy9D<3C986C983D862ZB"
            ' This is the entry that i = Integer.MaxValue reaches under a0574 = 5: the remainder
            ' is 147, and 500 + 147 + 1 = 648.
            Case 648
                puzzle = "I<D749D8,69D513D<ZA"
            Case 649
                puzzle = "J986D795C8rC856D978ZB"
            ' a0574 = 5 with i = 149 gives 650. Under a0574 = 6, i = -101 gives 750 - 101 + 1 =
            ' 650.
            Case 650
                puzzle = "J69E<3B79584B983EwZB"
            Case 651
                puzzle = "H459D213E2hEl1D893Z@"
            Case 652
                puzzle = "H589D<8E132E6<D7pZ@"
            Case 653
                puzzle = "JjD6<5B9*<B5967D89ZB"
            Case 654
                puzzle = "Jk1D598C217C4rD213ZB"
            Case 655
                puzzle = "J15E896Bo567B689EyZB"
            Case 656
                puzzle = "H79Eh2D,162D895EpZ@"
            Case 657
                puzzle = "J659Dp7C5<C598D982ZB"
            Case 658
                puzzle = "J796Dr1Cq8Ch2Du1ZB"
            Case 659
                puzzle = "H976D869E849E869Dh6Z@"
            ' Remainder 159 under a0574 = 5 selects this entry, for example i = 159 or i = 409.
            Case 660
                puzzle = "H69E986D7pwDp4E51Z@"
            Case 661
                puzzle = "J432D869C721Ct9Di7ZB"
            Case 662
                puzzle = "I59D913D7k89D132DoZA"
            Case 663
                puzzle = "H?E849D<874D651E93Z@"
            Case 664
                puzzle = "K96D967B21673B598D13ZC"
            Case 665
                puzzle = "K95D8uB84976Bp4D92ZC"
            Case 666
                puzzle = "I97D869Dmp4D879DwZA"
            Case 667
                puzzle = "J768D879C154C132D3oZB"
            Case 668
                puzzle = "J<8Dp6Co4C8<D9sZB"
            Case 669
                puzzle = "I?D968D61752Dw1D91ZA"
            ' a0574 = 5 with i = 169 gives 670. Under a0574 = 6, i = -81 gives 750 - 81 + 1 = 670.
            Case 670
                puzzle = "H5pD983E958El1D798Z@"
            Case 671
                puzzle = "JwEp4B45162B985E92ZB"
            Case 672
                puzzle = "J?E598Biz7B589E21ZB"
            Case 673
                puzzle = "H95E879D68792Dj1E84Z@"
            Case 674
                puzzle = "I14D<6D6q<D978D72ZA"
            Case 675
                puzzle = "K78D215B685oB891D97ZC"
            Case 676
                puzzle = "JwE983B8r<B987E98ZB"
            Case 677
                puzzle = "IpD1652C3g<C8769D95ZA"
            Case 678
                puzzle = "I13D<5D758uD687D97ZA"
            Case 679
                puzzle = "H978D713El1E521D964Z@"
            ' a0574 = 5 reaches this entry when i Mod 250 = 179, for example i = 179 or i = 429.
            Case 680
                puzzle = "J589Dl5C579C894Dl1ZB"
            Case 681
                puzzle = "H96E689D8<73D<4E<Z@"
            Case 682
                puzzle = "H97E8sD4<63D986E51Z@"
            Case 683
                puzzle = "H986D598E172E968D214Z@"
            Case 684
                puzzle = "H9zD8<Eo8E579D796Z@"
            Case 685
                puzzle = "IvDo8Dhy9D2hD32ZA"
            Case 686
                puzzle = "H96E<9Dp452D895E61Z@"
            Case 687
                puzzle = "J143Du8C958C782D976ZB"
            Case 688
                puzzle = "J95E849B7?14B987E95ZB"
            Case 689
                puzzle = "JvE956By?1B893E81ZB"
            ' a0574 = 5 with i = 189 gives 690. Under a0574 = 6, i = -61 gives 750 - 61 + 1 = 690.
            Case 690
                puzzle = "I21D849D93215D621D,ZA"
            Case 691
                puzzle = "I86D<4Dp5nD1sD21ZA"
            Case 692
                puzzle = "J621D896Co1C9sD215ZB"
            Case 693
                puzzle = "H69E164Ds8oD914E58Z@"
            Case 694
                puzzle = "H9nD749E,1E749D621Z@"
            Case 695
                puzzle = "J859D3kC,1C689Di7ZB"
            Case 696
                puzzle = "HuE175Dj163D?1EjZ@"
            Case 697
                puzzle = "J69Ez9Biq2Bn1E<ZB"
            Case 698
                puzzle = "H689D895E432E879D714Z@"
            Case 699
                puzzle = "H621D895E879Em3D,1Z@"
            ' Remainder 199 under a0574 = 5 selects this entry, for example i = 199, 449 or 699.
            Case 700
                puzzle = "H768D9<E3<E4<Ds1Z@"
            Case 701
                puzzle = "I13D<7D?581D132D69ZA"
            ' This is the lowest entry that a0574 = 8 can reach: i = -749 gives 1450 - 749 + 1 =
            ' 702. Under a0574 = 5, the same entry comes from i = 201.
            Case 702
                puzzle = "J3hD?6C985C984D721ZB"
            Case 703
                puzzle = "J95E617B9ynB768E15ZB"
            Case 704
                puzzle = "K97D789B49132Bh2D?ZC"
            Case 705
                puzzle = "H597D<5E894E321D8uZ@"
            Case 706
                puzzle = "H98E498D67958D4?E14Z@"
            Case 707
                puzzle = "I32D<5D,621D432D71ZA"
            Case 708
                puzzle = "K81D163B8y95B1rD21ZC"
            Case 709
                puzzle = "J96E621Bop4Bz7E68ZB"
            ' Three a0574 values reach this entry. a0574 = 5 with i = 209 gives 710, a0574 = 6
            ' with i = -41 gives 710, and a0574 = 8 with i = -741 gives 1450 - 741 + 1 = 710.
            Case 710
                puzzle = "H15Eo1Dz692Dk1E86Z@"
            Case 711
                puzzle = "J152D679Cn9C879D617ZB"
            Case 712
                puzzle = "J,1Dv6C6<Ch2Do6ZB"
            Case 713
                puzzle = "K95D451By986Bo8DhZC"
            Case 714
                puzzle = "J789D152C169C968D?9ZB"
            Case 715
                puzzle = "H15E321D7h69D213EnZ@"
            Case 716
                puzzle = "I98D984D65m1D793D98ZA"
            Case 717
                puzzle = "I89D697D9p52D689D89ZA"
            Case 718
                puzzle = "IjD968D5rvD713D92ZA"
            Case 719
                puzzle = "I97D973D8w13D897D97ZA"
            ' a0574 = 5 reaches this entry for i = 219 or i = 469, both with remainder 219.
            Case 720
                puzzle = "H32E968D897xD9tE15Z@"
            Case 721
                puzzle = "K21D9tBmv3Bh7DuZC"
            Case 722
                puzzle = "J59E4pB59687Bn1EwZB"
            Case 723
                puzzle = "J983D321C957C982D7vZB"
            Case 724
                puzzle = "K51D5<B176jBo8D78ZC"
            Case 725
                puzzle = "H21E975D8?79D<4E13Z@"
            Case 726
                puzzle = "H21E9zD76958D7iElZ@"
            Case 727
                puzzle = "H79E1wDt152D621EiZ@"
            Case 728
                puzzle = "H896D621E895E,1D213Z@"
            Case 729
                puzzle = "H68E152D79581D793E62Z@"
            ' a0574 = 5 with i = 229 gives 730. Under a0574 = 8, i = -721 gives 1450 - 721 + 1 =
            ' 730.
            Case 730
                puzzle = "J679D1rC978C789D965ZB"
            Case 731
                puzzle = "IwD867D91q2D498DhZA"
            Case 732
                puzzle = "I21D983D81y9Do8D78ZA"
            Case 733
                puzzle = "J21E521B7o68B9zE14ZB"
            Case 734
                puzzle = "I51Di8Dz796D?1DtZA"
            Case 735
                puzzle = "H71E9xD621tD2iEjZ@"
            Case 736
                puzzle = "I<D879D5t69D4kD71ZA"
            Case 737
                puzzle = "H968D<6Ei8Ej1D579Z@"
            Case 738
                puzzle = "J14Eo8B84579B6jE13ZB"
            Case 739
                puzzle = "HiE?1D58497D,1E72Z@"
            ' a0574 = 5 with i = 239 gives 740. Under a0574 = 6, i = -11 gives 750 - 11 + 1 = 740.
            Case 740
                puzzle = "Hl1D<4Eh2E6<D9yZ@"
            Case 741
                puzzle = "K59D921B8j13B9sDpZC"
            Case 742
                puzzle = "K<D859Bv3lB8oD95ZC"
            Case 743
                puzzle = "Jw1D893C961C713D987ZB"
            Case 744
                puzzle = "J215D821C674C3iD<3ZB"
            Case 745
                puzzle = "J79E879B78965B9jE95ZB"
            Case 746
                puzzle = "I14D1qD,968D721D87ZA"
            Case 747
                puzzle = "H79E587D86149D217E?Z@"
            ' Under a0574 = 6, i = -3 gives 750 - 3 + 1 = 748. Under a0574 = 8, i = -703 gives
            ' 1450 - 703 + 1 = 748.
            Case 748
                puzzle = "H14Ep6D5n13D968EoZ@"
            ' a0574 = 5 reaches this entry when i Mod 250 = 248.
            Case 749
                puzzle = "J79E132B56879B<9E14ZB"
            ' a0574 = 5 with i = 249 gives 750. Under a0574 = 6, i = -1 gives 750, and under a0574
            ' = 8, i = -701 gives 1450 - 701 + 1 = 750.
            Case 750
                puzzle = "IrD<5Dv7lD8uD91ZA"
            ' This is the first entry that a0574 = 6 reaches, when i Mod 350 = 0.
            Case 751
                ' a0574 = 6 also returns this entry for i = -350, whose remainder is 0. Under
                ' a0574 = 8, i = -700 gives 1450 - 700 + 1 = 751.
                puzzle = "K79Cs8oB5g68A9f98B8l57ChU"
            ' a0574 = 6 with i = 1 gives 752. It is also the lowest entry that a0574 = 7 can
            ' reach: i = -349 gives 1100 - 349 + 1 = 752.
            Case 752
                puzzle = "H98Ev@89Bw165Al1uBw@71EwR"
            Case 753
                puzzle = "I9epA7p562A9f14C2!21A953214A5!15S"
            Case 754
                puzzle = "H98@<A5769nC86E52C649781A<@72R"
            Case 755
                puzzle = "L?A13@51Al9zC17o3A84@78A95V"
            Case 756
                puzzle = "H96@93A89@21B8945ClpB87@89A95@,R"
            Case 757
                puzzle = "I8g79B61z2C86EwC?5iB4#tS"
            Case 758
                puzzle = "KwC83l1B1#52A1$81B5z93CoU"
            Case 759
                puzzle = "I61D83214B9e59C1#15B43<6D?S"
            ' a0574 = 6 reaches this entry for i = 9 or i = 359, because both leave remainder 9
            ' when divided by 350.
            Case 760
                puzzle = "H51E98@jBx132Al879B13@zEiR"
            Case 761
                puzzle = "H5g14B97568D72E,Dp5mB2%89R"
            Case 762
                puzzle = "H89@95A957681CpE95C798215A98@69R"
            Case 763
                puzzle = "I3#87A7916zA9e87C4!97As4l9A1fwS"
            Case 764
                puzzle = "H13@89A51@14B4<6C8s9B<@79A79@58R"
            Case 765
                puzzle = "H5g13B91,62B4!vA9$pB857i2B2!?R"
            Case 766
                puzzle = "H89@13A689,7CwE89C9m163A89@95R"
            Case 767
                puzzle = "L<A59@81A1z79C659tA87@79A98V"
            Case 768
                puzzle = "I13D98y5B8$87C4#uB21r5D89S"
            Case 769
                puzzle = "H97@86A654978CkE17C95t64A?@98R"
            ' a0574 = 6 with i = 19 gives 770. Under a0574 = 7, i = -331 gives 1100 - 331 + 1 =
            ' 770.
            Case 770
                puzzle = "L61A14@13Am163C67849A79@78A98V"
            Case 771
                puzzle = "L13A13@62Ak914C17k6A32@pA98V"
            Case 772
                puzzle = "I9*21A1u786A2%13C7f79A9m815A5!96S"
            Case 773
                puzzle = "H89@<A917?4C21E86C9l4pA51@<R"
            Case 774
                puzzle = "H95@<A5179zC83E<C7891rA97@jR"
            Case 775
                puzzle = "H89E<E7px2A9<,5E13E21R"
            Case 776
                puzzle = "I9hD6m1B67@49A<@97B8o7Dh2S"
            Case 777
                puzzle = "J958Cm13Bp@78A98@oBx91Cp5T"
            Case 778
                puzzle = "H21@79A68@98B5,1C97nBw@21A13@62R"
            Case 779
                puzzle = "H21@96A3kx1C72EvCo8,1A15@<R"
            ' Remainder 29 under a0574 = 6 selects this entry, for example i = 29 or i = 379. If
            ' a0574 is outside 3 to 8, i = 780 reaches it directly.
            Case 780
                puzzle = "I698Dk14B14@62A79@51B8973D721S"
            Case 781
                puzzle = "I59E21D9145?A7689qDpE86S"
            Case 782
                puzzle = "I9*lB7n13C89E95Ct649B1#71S"
            Case 783
                puzzle = "L87A21@59Ar597C516jAn@98A<V"
            Case 784
                puzzle = "K89Cn967B7g79A1$94Bjh3C13U"
            Case 785
                puzzle = "H79@21A957162C82E95C15m83A21@91R"
            Case 786
                puzzle = "Jj3D4<B64!89A9!215B893Dk1T"
            Case 787
                puzzle = "H97@95A86@pB1q4C9215B?@79A<@85R"
            Case 788
                puzzle = "I3!21A79,58A8&21C8#uA7j968A9*78S"
            Case 789
                puzzle = "L21A79@95A54968C57964A98@79A86V"
            ' a0574 = 6 with i = 39 gives 790. Under a0574 = 8, i = -661 gives 1450 - 661 + 1 =
            ' 790.
            Case 790
                puzzle = "I789Dk16B79@87A98@49Bu21D869S"
            Case 791
                puzzle = "I9e86A86<53A9*17C2!vA852i3A9frS"
            Case 792
                puzzle = "J96E7214C8521A15,C2163E51T"
            Case 793
                puzzle = "H1#15B51s2D16E68D<9,B2%<R"
            Case 794
                puzzle = "I659D498C1g2hAs!59Cm3D4<S"
            Case 795
                puzzle = "J68C1zkB2!51C3!jBj9pCnT"
            Case 796
                puzzle = "H89@86A613o4C21E89Co15,A17@<R"
            Case 797
                puzzle = "J97E7u8C3<9A9l8C1z2E54T"
            Case 798
                puzzle = "H78E97E63h52A49l87E96E79R"
            Case 799
                puzzle = "K15C91r2B8$98A1e78Blz1CpU"
            ' a0574 = 6 with i = 49 gives 800. Under a0574 = 7, i = -301 gives 1100 - 301 + 1 =
            ' 800.
            Case 800
                puzzle = "I9tD896C8*964A94f<C732D983S"
            Case 801
                puzzle = "H72@89A9h564C79EvC7o865A98@97R"
            Case 802
                puzzle = "H8!vB7j13DqE59D8<sB9&69R"
            Case 803
                puzzle = "Hp@pA154s2C15E21C8674qA98@iR"
            Case 804
                puzzle = "I2!78Aun57A1&79C4#pA75<43A9ftS"
            Case 805
                puzzle = "H95@13Ap@21B7214C21rB86@32A73@51R"
            Case 806
                puzzle = "H79@?A96@61Bu15C7859B84@89A95@zR"
            Case 807
                puzzle = "I78Dh957B5!13C3!89B98k7D49S"
            Case 808
                puzzle = "H9*32B867493B5f89A5!13B1ty9B2e68R"
            Case 809
                puzzle = "J8oD217B82!51A9f689B9nD5iT"
            ' a0574 = 6 reaches this entry for i = 59 or i = 409, both with remainder 59.
            Case 810
                puzzle = "H1e79B56t49B7!13A9f96B7968pB3!?R"
            Case 811
                puzzle = "I98D957hB6f21C1e59B798xD72S"
            Case 812
                puzzle = "H3!86Bk87pB7g15A6f14B9xm8B9*96R"
            Case 813
                puzzle = "I13Ds958B2%13C5gwBm894D95S"
            Case 814
                puzzle = "H89@16A965?8C79E95CnvuA<@13R"
            Case 815
                puzzle = "H<@68A87@97B13mCv63B53@<A79@84R"
            Case 816
                puzzle = "K13E32B978643A6,k1B<E?U"
            Case 817
                puzzle = "J59C521xB1$89C1%82B7q21C13T"
            Case 818
                puzzle = "LwE97A?8154A689m5A49E16V"
            Case 819
                puzzle = "L21Am@86A1rkC89y5A96@91A79V"
            ' a0574 = 6 with i = 69 gives 820. Under a0574 = 8, i = -631 gives 1450 - 631 + 1 =
            ' 820.
            Case 820
                puzzle = "I61D693hB9*32C8g95Bhs2D16S"
            Case 821
                puzzle = "H97E51@89B894sAj5iB13@79E58R"
            Case 822
                puzzle = "I<EqD459n7Aj8s1D49E13S"
            Case 823
                puzzle = "H7&<B8o571B8*13A1g96Bj78pB5g52R"
            Case 824
                puzzle = "I7gzA7?869A9&98C1#97A9p652A7g87S"
            Case 825
                puzzle = "H96EpE67t94A82i57E86E69R"
            Case 826
                puzzle = "Hl@97Ah5j3C21E86C167u2A59@78R"
            Case 827
                puzzle = "I8g32B6s14C21E86C21793B1$51S"
            Case 828
                puzzle = "H21@86A6s<9C87E95C154m9Ap@95R"
            Case 829
                puzzle = "H1#17B5i3mB9f89A3%96B1u652B8*96R"
            ' Remainder 79 under a0574 = 6 selects this entry, for example i = 79 or i = 429.
            Case 830
                puzzle = "H95E78@13B9v32Aj8qB16@61EwR"
            Case 831
                puzzle = "H95@89A816s2C98E51Ci8572An@13R"
            Case 832
                puzzle = "L<EjAw17qA9x873A61E86V"
            Case 833
                puzzle = "J2hD8oB87g21A9!879Bm1D697T"
            Case 834
                puzzle = "I3!<Bj851C53EpC83j1B2!lS"
            Case 835
                puzzle = "K15C93n7B6!98A1#97Bt176CwU"
            Case 836
                puzzle = "J72C78915Bv@68A97@97B9h75CoT"
            Case 837
                puzzle = "H62@13A13@vB1732C4985B97@89A56@pR"
            Case 838
                puzzle = "I4!59A9521tA6f59C1#wA691y8A9*nS"
            Case 839
                puzzle = "I816Dw1C8g5pA75f<C614D9sS"
            ' a0574 = 6 with i = 89 gives 840. Under a0574 = 7, i = -261 gives 1100 - 261 + 1 =
            ' 840.
            Case 840
                puzzle = "L<A<@pAq6<Czo5A98@vA51V"
            Case 841
                puzzle = "L86Ap@49A16z9C4<63A82@51A93V"
            Case 842
                puzzle = "H9*14B64k71B9f93A9f86B8549<B6g84R"
            Case 843
                puzzle = "H2!69B1z?D98E?D73i2B9!78R"
            Case 844
                puzzle = "H79@wA86@,B7891Cp52B98@97Aq@58R"
            Case 845
                puzzle = "I9zD621C3!?1A58g15C6<D8jS"
            Case 846
                puzzle = "I498D956C1$984A21epCu7D159S"
            Case 847
                puzzle = "H98@pA876492C21E98Cq4987Ai@69R"
            Case 848
                puzzle = "I21D87493B9&<C9*78B59j1D15S"
            Case 849
                puzzle = "H3!79Bl5879B2$68A8*?B754h9B3!58R"
            ' i = 99, 449 and 799 all leave remainder 99 when divided by 350, so each returns this
            ' entry under a0574 = 6.
            Case 850
                puzzle = "L79E14Am16qAzumA14EuV"
            Case 851
                puzzle = "H9evB6i?D89E68D8s49B9*17R"
            Case 852
                puzzle = "L98E?A93m15A75zuA81EwV"
            Case 853
                puzzle = "H14@13Al@51B9<4C53<B43@pA21@95R"
            Case 854
                puzzle = "L59A89@97A7<64C,986A68@79A97V"
            Case 855
                puzzle = "J21C84q9B7gnC2g<B15l3C89T"
            Case 856
                puzzle = "Jm1D897B58gpA9*6oB9nD217T"
            Case 857
                puzzle = "H95E87@69Bx<7An9sBi@97E85R"
            Case 858
                puzzle = "H13@uA51@78B7869C?16Bt@<Aj@81R"
            Case 859
                puzzle = "I51E7o8B9f679A79&95By96E84S"
            ' a0574 = 6 with i = 109 gives 860. Under a0574 = 8, i = -591 gives 1450 - 591 + 1 =
            ' 860.
            Case 860
                puzzle = "KwCz?1B6g79A1$94B3m81CiU"
            Case 861
                puzzle = "H95@78A87i56CvE98C7<659A97@96R"
            Case 862
                puzzle = "H79@32A968p7C51E96Ci7j3Aq@21R"
            Case 863
                puzzle = "L95EpA865973A951768A?E61V"
            Case 864
                puzzle = "I1e32A849167A9*jC8g51A3l914A1$72S"
            Case 865
                puzzle = "I7fvA1un5A5g13C4#21A921564A5!91S"
            Case 866
                puzzle = "H8gjB978xD69E53D87i5B9%71R"
            Case 867
                puzzle = "L91A79@?A9h67C49782A32@61A13V"
            Case 868
                puzzle = "H98@13A86g21Co7C2hC9!5pA87@<R"
            Case 869
                puzzle = "H79@13A95@wB7t9C4m3B13@?An@51R"
            ' a0574 = 6 reaches this entry when i Mod 350 = 119, for example i = 119 or i = 469.
            Case 870
                puzzle = "I496D172C9*h2A72!91C6sD216S"
            Case 871
                puzzle = "H1gvB57t9D13E92D97<3B8#vR"
            Case 872
                puzzle = "J215D1uB<&89A3%y8B893D152T"
            Case 873
                puzzle = "L79A?@87A<,6C7l98A65@<A21V"
            Case 874
                puzzle = "K14C98rB32!15A1$y9B69<C15U"
            Case 875
                puzzle = "H95E78@wB4opAmh9Bi@?E51R"
            Case 876
                puzzle = "H89@?A78uxC78E14C85m69Ap@87R"
            Case 877
                puzzle = "H59E<@79B4l15A21z3Bq@97EnR"
            Case 878
                puzzle = "H8g68B67u58B8#<A1#79Bx91sB5*69R"
            Case 879
                puzzle = "L93A<@51Aop4C814kA57@13A13V"
            ' a0574 = 6 with i = 129 gives 880. Under a0574 = 7, i = -221 gives 1100 - 221 + 1 =
            ' 880.
            Case 880
                puzzle = "L13A87@vA74<3C6,89A98@?A79V"
            Case 881
                puzzle = "L79A97@nA5opC96h7Ah@uA?V"
            Case 882
                puzzle = "I32D874uB9f21C9*79B68j1DhS"
            Case 883
                puzzle = "L87A14@59Ay8uC591wA<@71A?V"
            Case 884
                puzzle = "I7!21A96nyA8g21C5g51A5h932A9f87S"
            Case 885
                puzzle = "I2!<B14k6C51E?C9ryB8g68S"
            Case 886
                puzzle = "H9%97B6758iB8g96A1ewBo5t1B6g62R"
            Case 887
                puzzle = "H69@51A87g13C213Ct2C5g679Ah@95R"
            Case 888
                puzzle = "I895D162C2g<3A17#<C975D893S"
            Case 889
                puzzle = "LjE69A6q987A9<758AwE85V"
            ' Remainder 139 under a0574 = 6 selects this entry, for example i = 139 or i = 489. If
            ' a0574 is outside 3 to 8, i = 890 selects it directly.
            Case 890
                puzzle = "J21C513oB79@89A95@68Bl173C89T"
            Case 891
                puzzle = "K95C65721B2!95A8!98B97684C49U"
            Case 892
                puzzle = "I4!79Aq7n4A1#wC3!<A864i3A2!lS"
            Case 893
                puzzle = "I97Dq914B1#21C1guBt<7D98S"
            Case 894
                puzzle = "H2!98B,9621B9&53A1#pBk7869B3gpR"
            Case 895
                puzzle = "H86@79A98@15B79zChjB79@69A94@97R"
            Case 896
                puzzle = "LvA15@53A59j1C7<,Ah@?AjV"
            Case 897
                puzzle = "H2!79B157,DzE14D6o87B1$69R"
            Case 898
                puzzle = "Jo8D132B68*<A9*1sB698D974T"
            Case 899
                puzzle = "I143D697C2$172A<%95Cu8D<3S"
            ' a0574 = 6 with i = 149 gives 900. Under a0574 = 8, i = -551 gives 1450 - 551 + 1 =
            ' 900.
            Case 900
                puzzle = "Jv5D879B94*13A5!789B896Dm5T"
            Case 901
                puzzle = "I89D81769B9%98C7g51B98764D94S"
            Case 902
                puzzle = "Jt4D162B85g13A9*162B3<D9yT"
            Case 903
                puzzle = "K14Cz596B7g78A5!<B16453C21U"
            Case 904
                puzzle = "J91Cm,C8976E8597C6t9CwT"
            Case 905
                puzzle = "H21@89A4$v5Bw1E921B91f89A89@nR"
            Case 906
                puzzle = "I78D<754B3!98C6g51Bqo4D13S"
            Case 907
                puzzle = "H9&<B59<tB1%79A1$98By1698B8$67R"
            Case 908
                puzzle = "K89C6m59B2%13A3!jB15j3CpU"
            Case 909
                puzzle = "I859D215C5!721A13#97C164D786S"
            ' a0574 = 6 reaches this entry for i = 159 or i = 509.
            Case 910
                puzzle = "J659D216Bm!82A5gk1B894D671T"
            Case 911
                puzzle = "I95EpDhluAy69nD51E87S"
            Case 912
                puzzle = "I98D98675B8&89C3*pB79815D92S"
            Case 913
                puzzle = "H96E<@86B7n59A21x3B13@79E68R"
            Case 914
                puzzle = "H78@51A95f13C984C1rC9*9qA82@21R"
            Case 915
                puzzle = "LwA97@81A69h5C1rjA58@79A16V"
            Case 916
                puzzle = "Jm1Du8B93!96A8!978Bk1D8<T"
            Case 917
                puzzle = "H9f68B85yuB3!98A9*15B6os8B1e69R"
            Case 918
                puzzle = "I1ewBn1,C?E97Cx789B2!?S"
            Case 919
                puzzle = "I9$71B85792C<E98C6<qB1#91S"
            ' a0574 = 6 with i = 169 gives 920. Under a0574 = 7, i = -181 gives 1100 - 181 + 1 =
            ' 920.
            Case 920
                puzzle = "I8g79B6t95C79E87C796tB9e49S"
            Case 921
                puzzle = "H97@pA83@?B1745C4321B92@86A89@49R"
            Case 922
                puzzle = "L14A15@89Ay3<C9?vA96@53AzV"
            Case 923
                puzzle = "Hv@79A15x98C97E89C157r2A21@14R"
            Case 924
                puzzle = "H21@21A65m13C<E,Cj5i3A<@87R"
            Case 925
                puzzle = "KpC6<53B4#97A9*92B7i83CkU"
            Case 926
                puzzle = "Jp5D8oB84g15A6g<3B895D7<T"
            Case 927
                puzzle = "J13C17,C5978Ex21C69sCmT"
            Case 928
                puzzle = "H97@57A51@79B9t4C5i8B84@61A96@93R"
            Case 929
                puzzle = "H95@98A7958lC89EjC8597lA97@<R"
            ' Remainder 179 under a0574 = 6 selects this entry, for example i = 179 or i = 529.
            Case 930
                puzzle = "L71A79@?A951,C82i3A97@85A76V"
            Case 931
                puzzle = "J15C71,2B9e81C2%91Bs1wC97T"
            Case 932
                puzzle = "H13@98A59@79B8916C17,B97@89A76@57R"
            Case 933
                puzzle = "H21@tA154m9C78E95Ci5t6Al@<R"
            Case 934
                puzzle = "I51E96D98r17A74npDwE95S"
            Case 935
                puzzle = "I7f14B954tC98E76Cry9B9f98S"
            Case 936
                puzzle = "H79E86@97B8ulAm1,Bq@pE<R"
            Case 937
                puzzle = "I6f79A8i756A6f96C7#jA49<qA2epS"
            Case 938
                puzzle = "Jh2D491B97$pA5g987B5tDv6T"
            Case 939
                puzzle = "H71@pA97@62B8495C6m1B69@97A94@21R"
            ' a0574 = 6 with i = 189 gives 940. Under a0574 = 8, i = -511 gives 1450 - 511 + 1 =
            ' 940.
            Case 940
                puzzle = "I5g89Au7862A1%69C3#51A921s4A8!51S"
            Case 941
                puzzle = "L69A14@98Akh3C?971A89@83A93V"
            Case 942
                puzzle = "I2%79By598C<E83C78916B9e69S"
            Case 943
                puzzle = "I91D163nB2$13C8g?By891D97S"
            Case 944
                puzzle = "H86E97@wBo784Az596Bi@98E79R"
            Case 945
                puzzle = "H14@79A21@86B6521Co13B13@95A45@61R"
            Case 946
                puzzle = "L51A87@?A9n74C56t9A13@13A51V"
            Case 947
                puzzle = "I7gpA,57<A1eyC2!96A6,987A7!56S"
            ' This is the entry that i = Integer.MaxValue reaches under a0574 = 6: 2147483647 Mod
            ' 350 = 197, and 750 + 197 + 1 = 948.
            Case 948
                puzzle = "I6g<B87693CvE82C49576B1*pS"
            Case 949
                puzzle = "I?1D4?6B21@91A13@wB5768D217S"
            ' a0574 = 6 with i = 199 gives 950. Under a0574 = 7, i = -151 gives 1100 - 151 + 1 =
            ' 950.
            Case 950
                puzzle = "I2!71A867152A2!79C5!<Ao5r1A4$78S"
            Case 951
                puzzle = "J6<C98sB95@98A13@69B69zC862T"
            Case 952
                puzzle = "H?@pA15@89Bj51Cy95Bp@97A98@68R"
            Case 953
                puzzle = "H51@59A98@87B9856Cs94B65@98A97@sR"
            Case 954
                puzzle = "L51A51@93A967hC59l8A<@49AjV"
            Case 955
                puzzle = "Hv@21A15@72Bz13Cr21B72@97A96@49R"
            Case 956
                puzzle = "I1%pB53i2C<E95C75j1B2!,S"
            Case 957
                puzzle = "I4#71A1q8wA5!96C2!81Asz<A1&92S"
            Case 958
                puzzle = "Hi@21Azm13CtE89C871693A69@21R"
            Case 959
                puzzle = "KvCi3jB8*79A2$13B149kCnU"
            ' a0574 = 6 reaches this entry when i Mod 350 = 209, for example i = 209 or i = 559.
            Case 960
                puzzle = "Im1D79qB79@13A93@69B14?D214S"
            Case 961
                puzzle = "J16C83m1B9*86C6g97B879lC85T"
            Case 962
                puzzle = "I5!51Ans95A1$21C4!79A1769,A4#82S"
            Case 963
                puzzle = "H32@nA14#49C521C986C5!172A97@98R"
            Case 964
                puzzle = "K21E15Bm6849AhjsB21E93U"
            Case 965
                puzzle = "I9*95B89s1C86E69C49587B1$59S"
            Case 966
                puzzle = "H?E15@51B85213A49132Bj@pE89R"
            Case 967
                puzzle = "H79@vA95,mC89EhC64k13A98@jR"
            Case 968
                puzzle = "I7g32B967nC21E89C917?B6#pS"
            Case 969
                puzzle = "J786Di8B<$98A2f172B749D9nT"
            ' a0574 = 6 with i = 219 gives 970. Under a0574 = 8, i = -481 gives 1450 - 481 + 1 =
            ' 970.
            Case 970
                puzzle = "I2%79A83j17A9*13C1#wA854<3A9&45S"
            Case 971
                puzzle = "K13Ck89B97fvA5g682B8597CvU"
            Case 972
                puzzle = "H21@21A157?6C51E94C1786?A69@<R"
            Case 973
                puzzle = "Hp@vAk1z3C89E21C713j6A89@15R"
            Case 974
                puzzle = "H59@89A15@pB6975C7894B43@61An@92R"
            Case 975
                puzzle = "H5g<B<9456B8&89A1e79Bm89rB6g<R"
            Case 976
                puzzle = "H8g16B78695D32E13D9jpB8%15R"
            Case 977
                puzzle = "H59@79A93@68B4<5C69zB67@21A98@95R"
            Case 978
                puzzle = "K15C3j91B1$89A1*lBn697C21U"
            Case 979
                puzzle = "J986D795B95&79A8&498B798D983T"
            ' Remainder 229 under a0574 = 6 selects this entry, for example i = 229 or i = 579.
            Case 980
                puzzle = "I6g?A9s6zA8g86C4f87A8791rA9f21S"
            Case 981
                puzzle = "K95Ck81B93fwA7!i3B69tC87U"
            Case 982
                puzzle = "K15Cns9B9&86A1$jB21,9CwU"
            Case 983
                puzzle = "J7vD985B58&69A9*7pB958D695T"
            Case 984
                puzzle = "H3g98B168?D73E51D6j13B8g51R"
            Case 985
                puzzle = "H95@79A<@95B6798C8563B97@61A89@wR"
            Case 986
                puzzle = "L87A13@uAn154C7u58A79@a08475V"
            Case 987
                puzzle = "I51D97l8B8%97C3!95B9,21D16S"
            Case 988
                puzzle = "H97@vA76@86Bk61C9782B13@79An@qR"
            Case 989
                puzzle = "L21A95@93A8k13C89m6A13@89A51V"
            ' a0574 = 6 with i = 239 gives 990. Under a0574 = 7, i = -111 gives 1100 - 111 + 1 =
            ' 990.
            Case 990
                puzzle = "K95E21Bo76tA175869B83E<U"
            Case 991
                puzzle = "I21Dp7kB1e32C3!15B7v62DjS"
            Case 992
                puzzle = "J15C8<sB9f<C2%96B3o87C17T"
            Case 993
                puzzle = "I5!pAu51wA1#32C8*68A5t7a0847*95S"
            Case 994
                puzzle = "H98@21A79f13C689C975C8*678A98@89R"
            Case 995
                puzzle = "J49Ckh3Bv@jAh@13B93l1C14T"
            Case 996
                puzzle = "I8g97B6i32C?EpCl451B4g?S"
            Case 997
                puzzle = "Hl@vA<@<B1r2Cz96Bs@51A?@73R"
            Case 998
                puzzle = "I7<D<3C4#7lA?!<C896D214S"
            Case 999
                puzzle = "H1f<Bls1D43EjD7<69B9&87R"
            ' a0574 = 6 with i = 249 gives 1000. Because this window's divisor is 350, i = 250
            ' gives 1001 here instead of wrapping back as a divisor of 250 would.
            Case 1000
                puzzle = "I3!32A815m3A9e<C7g49A6nu7A1%hS"
            Case 1001
                puzzle = "I4g97A6m8a0855$68C1#79A79h56A9e<S"
            Case 1002
                puzzle = "H9f87B76893D76EwD85792B9&61R"
            Case 1003
                puzzle = "L98A<@59Al987C579zA21@69A84V"
            Case 1004
                puzzle = "H94@21A79@93Bo78C5697B98@vA87@62R"
            Case 1005
                puzzle = "KjC621sB1$a0854$72Bwh6CwU"
            Case 1006
                puzzle = "K14Cmr1B9f79A9f95B73h9C79U"
            Case 1007
                puzzle = "J21E6498CsvA1452Cp45E13T"
            Case 1008
                puzzle = "H61@89A9215yC98EoC84r<A98@pR"
            Case 1009
                puzzle = "I7g21Ar8179A1ekC4!<A5?x1A2!jS"
            ' a0574 = 6 with i = 259 gives 1010. Under a0574 = 8, i = -441 gives 1450 - 441 + 1 =
            ' 1010.
            Case 1010
                puzzle = "J521D984B93f89A1#896B154Dz9T"
            Case 1011
                puzzle = "K89C7x13B9f21A8e97B98763C69U"
            Case 1012
                puzzle = "I9$pA82i53A6f89C7g<A7h9xA9&82S"
            Case 1013
                puzzle = "H<@51A?z97C<E79C81s96A95@13R"
            Case 1014
                puzzle = "K97C8r21B4!95A9*86B83o5C93U"
            Case 1015
                puzzle = "I<D75891B9&78C9&vB87u6D16S"
            Case 1016
                puzzle = "H79@86A856o7C?E91Cn7x9A<@97R"
            Case 1017
                puzzle = "Js1Di2B13etA8&n9B713D1,T"
            Case 1018
                puzzle = "I7g85Aq4921A1#57C3!<A94?51A5!iS"
            Case 1019
                puzzle = "H<@79A?@15B9132C8x9B21@51A45@82R"
            ' Remainder 269 under a0574 = 6 selects this entry, for example i = 269 or i = 619. If
            ' a0574 is outside 3 to 8, i = 1020 reaches it directly.
            Case 1020
                puzzle = "I5g<B<8,C69E<C87r9B6g75S"
            Case 1021
                puzzle = "I9&51B8<93C89EsC67?1B8g89S"
            Case 1022
                puzzle = "H14@59Au<zC51E95C8<4qA93@jR"
            Case 1023
                puzzle = "I3#95Bin3CpE14C7x52B9f61S"
            Case 1024
                puzzle = "H<@,A,58<C79EwC5987lA97@wR"
            Case 1025
                puzzle = "I32D85496B7g<C7g<B85974D53S"
            Case 1026
                puzzle = "LwA15@91Atj1C9<73Ap@85A17V"
            Case 1027
                puzzle = "I,1D21sB78@pA95@82B13oD1wS"
            Case 1028
                puzzle = "I9e89B86y5C97E21C<8uB3!nS"
            Case 1029
                puzzle = "K69C97h6B8g<A4#97B1u65C17U"
            ' a0574 = 6 with i = 279 gives 1030. Under a0574 = 7, i = -71 gives 1100 - 71 + 1 =
            ' 1030.
            Case 1030
                puzzle = "I<5D498C7g9hA92f49C5<D9zS"
            Case 1031
                puzzle = "KwE97B6s5<A9z7rB95E89U"
            Case 1032
                puzzle = "H79E?E1z3kAt96yEiE78R"
            Case 1033
                puzzle = "Hi@84A576891CuE15C85ma08478@kR"
            Case 1034
                puzzle = "J215D768B81$97A9#5pBs9D598T"
            Case 1035
                puzzle = "I?D98l7B7!89C3gpB58769D95S"
            Case 1036
                puzzle = "H32@pA15@53Bp52C<zB17@96Aj@<R"
            Case 1037
                puzzle = "I15D6?81B8g79C7g?Bs958D84S"
            Case 1038
                puzzle = "Hv@pA94?16C79E<Cn5749Ai@15R"
            Case 1039
                puzzle = "I891D162C9*769A89*13C974D892S"
            ' a0574 = 6 reaches this entry for i = 289 or i = 639, both with remainder 289.
            Case 1040
                puzzle = "H13E21@69Bop4A958mB79@97E58R"
            Case 1041
                puzzle = "H59E15@87By9hA98674B76@32E51R"
            Case 1042
                puzzle = "J9nD7<B17$51A2!213B498Dm1T"
            Case 1043
                puzzle = "I21D87493B6f79C3!85B9kvD96S"
            Case 1044
                puzzle = "J32C5849Ci86Em96C5879C15T"
            Case 1045
                puzzle = "L59A98@87A769jCz132A13@jA59V"
            Case 1046
                puzzle = "K79C59h7B9*68A1$mBr214C83U"
            Case 1047
                puzzle = "I897D621C9%n9A89%21Cl1Di3S"
            Case 1048
                puzzle = "H98@pA5783<CjEpC,i52A13@13R"
            Case 1049
                puzzle = "I9*14B8r49C97E81Cv532B9$jS"
            ' a0574 = 6 with i = 299 gives 1050. Under a0574 = 8, i = -401 gives 1450 - 401 + 1 =
            ' 1050.
            Case 1050
                puzzle = "K89C91758B8*79A2*nB<7xC59U"
            Case 1051
                puzzle = "I891D7<C1#798Ao!jC698Dk7S"
            Case 1052
                puzzle = "H98@vA4i5?C87EpCi7432A?@13R"
            Case 1053
                puzzle = "I13D751wB9*21C2!95B,n1D43S"
            Case 1054
                puzzle = "H21@16A8p4kC21E52C684q9A49@13R"
            Case 1055
                puzzle = "J162D987B85*pA9*,2B698D987T"
            Case 1056
                puzzle = "I13Dy216B8g?C8$89B62154D79S"
            Case 1057
                puzzle = "K51E32B2158rA1579zB68EoU"
            Case 1058
                puzzle = "K97C86594B7g89A3#85B14m3C98U"
            Case 1059
                puzzle = "Hs@89A14@tBn97Ci76B95@59A79@96R"
            ' Remainder 309 under a0574 = 6 selects this entry, for example i = 309 or i = 659.
            Case 1060
                puzzle = "J9zD4<B13*79A2!798Bw1D9zT"
            Case 1061
                puzzle = "JkC4968C17wEs<C7984C13T"
            Case 1062
                puzzle = "Jp5D143B85#89A9*897Bv3D879T"
            Case 1063
                puzzle = "H43E<@68B89654A7x21B91@21E32R"
            Case 1064
                puzzle = "H14@79A59@86B7<3C8r9B76@17A95@69R"
            Case 1065
                puzzle = "H<@69A814975C13EmC78r59A69@96R"
            Case 1066
                puzzle = "H6g79B87q6D21E89D95861B8!89R"
            Case 1067
                puzzle = "J89C4i2C1r4Ev72C7593C?T"
            Case 1068
                puzzle = "I79D986mB5!14C9e89B6h97D96S"
            Case 1069
                puzzle = "IwD78159B9e15C9*79Bt<4DnS"
            ' a0574 = 6 with i = 319 gives 1070. Under a0574 = 7, i = -31 gives 1100 - 31 + 1 =
            ' 1070.
            Case 1070
                puzzle = "I7g89Ar8957A4e54C2!96A7861uA8g32S"
            Case 1071
                puzzle = "H21@49A4s<8C98E59C9t7lA51@<R"
            Case 1072
                puzzle = "K<C895sB6f78A4!96Bo571C79U"
            Case 1073
                puzzle = "K95C61798B9e79A2!98B145?C21U"
            Case 1074
                puzzle = "KwCwh3B1$<A1$79Byu6C51U"
            Case 1075
                puzzle = "J13E45<C89sA8132C9q8EmT"
            Case 1076
                puzzle = "I796D879C2&859A14e96C217Di8S"
            Case 1077
                puzzle = "I13D7v52B1e13C3%13Bl174DjS"
            Case 1078
                puzzle = "H3#15B1ty2B8g61A8g58B74?16B5!98R"
            Case 1079
                puzzle = "H3!<B<783D13E86D79213B9e21R"
            ' a0574 = 6 reaches this entry when i Mod 350 = 329, for example i = 329 or i = 679.
            Case 1080
                puzzle = "H98E86@15B9n57Ay<3Bj@?E64R"
            Case 1081
                puzzle = "I4!51A96kzA8$<C8g72Ao5781A4#89S"
            Case 1082
                puzzle = "I1$49A64<tA8g16C5!98Aro84A1#87S"
            Case 1083
                puzzle = "H1epB493kD79E21Dkv7B1%98R"
            Case 1084
                puzzle = "I4!87A832174A2!jC2$pA15j63A2*89S"
            Case 1085
                puzzle = "Jn1D163B21*79A1$j5B?4Dw1T"
            Case 1086
                puzzle = "H13@17A52@79B9213C75uB98@21A76@wR"
            Case 1087
                puzzle = "I59E8793B1%k1A49#?B7154E98S"
            Case 1088
                puzzle = "H<@95A453h2C95E?Co1z7A16@98R"
            Case 1089
                puzzle = "J9<Cz97Bp@98A<@iB7498C3mT"
            ' a0574 = 6 with i = 339 gives 1090. Under a0574 = 8, i = -361 gives 1450 - 361 + 1 =
            ' 1090.
            Case 1090
                puzzle = "I8&89B97j8C81E96C79k8B9euS"
            Case 1091
                puzzle = "J9pD5<B43!pA2!795Bj8D6oT"
            Case 1092
                puzzle = "H94@97A78@59B3<4C79tB81@79A92@rR"
            Case 1093
                puzzle = "H95E79@jB8o67Ax173B21@13EwR"
            Case 1094
                puzzle = "H6f94B9y6nB2!96A1$?Bm5v3B1#71R"
            Case 1095
                puzzle = "H69EjEz9175A156j3E61E96R"
            Case 1096
                puzzle = "J6pD983B94*wA7g721B789D895T"
            Case 1097
                puzzle = "I3!vA58p64A9*79C9*79A7i8kA9e78S"
            ' a0574 = 6 with i = 347 gives 1098. Under a0574 = 7, i = -3 gives 1100 - 3 + 1 =
            ' 1098.
            Case 1098
                puzzle = "I69D584<B1eqC9&98B43217D13S"
            ' a0574 = 6 reaches this entry when i Mod 350 = 348.
            Case 1099
                puzzle = "H59@pA13@15Bx<C8956B76@49A95@87R"
            ' a0574 = 6 with i = 349 gives 1100. Under a0574 = 7, i = -1 gives 1100, and under
            ' a0574 = 8, i = -351 gives 1450 - 351 + 1 = 1100.
            Case 1100
                puzzle = "H<@13Ap@59B5896Cv53B68@78A83@mR"
            ' This is the first entry that a0574 = 7 reaches, when i Mod 350 = 0.
            Case 1101
                ' The same i picks this entry under two values. i = -350 leaves remainder 0 under
                ' a0574 = 7 and gives 1101, and under a0574 = 8 it gives 1450 - 350 + 1 = 1101.
                puzzle = "L51E98C8&79@1u57l@2!89C96E21L"
            ' a0574 = 7 with i = 1 gives 1102. Under a0574 = 8, i = -349 gives 1450 - 349 + 1 =
            ' 1102.
            Case 1102
                puzzle = "I59@96A97@p@1$4pA5843m1A13#64@64@98A87@84I"
            Case 1103
                puzzle = "JwE514B15#859@21A<@32!6pB?8EiJ"
            Case 1104
                puzzle = "K97D621C97&v@6581732@9f,2Ct9D15K"
            Case 1105
                puzzle = "Iw@59@n169y@4!978B3!69B76f15@15u876@o@96I"
            Case 1106
                puzzle = "K<D<5C3j681@78A95@598l1C958DjK"
            Case 1107
                puzzle = "J78E967B9&i8A897r45A89e98B876E98J"
            Case 1108
                puzzle = "K79Er97B2!59A8%97A8g17B9t7E92K"
            Case 1109
                puzzle = "I97E892F5849@o567h@h97F978E95I"
            ' a0574 = 7 reaches this entry for i = 9 or i = 359, both with remainder 9.
            Case 1110
                puzzle = "H1#2hAr95871A13@jA8*13Aj@vAq86o7Auf51H"
            Case 1111
                puzzle = "H97@96A68@79B67gv@896p75@9e821B21@51Aw@32H"
            Case 1112
                puzzle = "K<Dk4Cv#13@<r945@2$982C975D13K"
            Case 1113
                puzzle = "I?%<A8<5,@53@98A97AvA59@79@9178kA3%7<I"
            Case 1114
                puzzle = "K15D859B8qm96@21A51@9k8173Bo8D17K"
            Case 1115
                puzzle = "K<Dj3B79f152@98A87@64g791B7zD82K"
            Case 1116
                puzzle = "J1%p@94s5n@3!98D3lD9f95@k8,71@1&69J"
            Case 1117
                puzzle = "H61E<A95@k86y9B985By65132@a08476E81H"
            Case 1118
                puzzle = "Ip@59A53@87@8&689A598ryA76g79@<@<An@96I"
            Case 1119
                puzzle = "K96D1wC93f51@9745t6@7&i7C132DwK"
            ' a0574 = 7 with i = 19 gives 1120. Under a0574 = 8, i = -331 gives 1450 - 331 + 1 =
            ' 1120.
            Case 1120
                puzzle = "H21@172@176?94B98E4pE15B1y9?5@u8@jH"
            Case 1121
                puzzle = "J1#21@i57432@3etD869D3!95@o6z71@1$59J"
            Case 1122
                puzzle = "J32E162B2!7<A16598yAof13B132E51J"
            Case 1123
                puzzle = "J89C9867C7euC9#89C3!79C5x8C32J"
            Case 1124
                puzzle = "J2!<@u158y@1eoD164D2$21@6,7152@1#89J"
            Case 1125
                puzzle = "I59E<8F7321@w159r@21uFp4E32I"
            Case 1126
                puzzle = "H13@59A51@<B21e79@r57214@1*1,B49@pA87@53H"
            Case 1127
                puzzle = "J8g68@8i3j6@6#79D9hD7f79@756n93@8g49J"
            Case 1128
                puzzle = "I13E986Fnp@9n7614@6895F987E69I"
            Case 1129
                puzzle = "H95@95A13@79B13%14@17n6q@3#978B64@21A98@wH"
            ' Remainder 29 under a0574 = 7 selects this entry, for example i = 29 or i = 379. If
            ' a0574 is outside 3 to 8, i = 1130 selects it directly.
            Case 1130
                puzzle = "I97@79Ai@j@2et9A4uk61A82!<@<@?Aj@15I"
            Case 1131
                puzzle = "I79@96Az@59@1#967Arm8vA13%69@95@93A83@78I"
            Case 1132
                puzzle = "J?E<4B9e9hA7t6k9A96*97B5vE82J"
            Case 1133
                puzzle = "K78Ei8C1#69@94f798@8g69C8oEhK"
            Case 1134
                puzzle = "J<Ez9B9fp5A76952hA95*jB897E69J"
            Case 1135
                puzzle = "J<C,lC1$14C1%98C1#98C3<7CwJ"
            Case 1136
                puzzle = "H15E69A32@m95861B4<B875o63@98A51E92H"
            Case 1137
                puzzle = "J7g95@8i6573@9e79D857D3!21@589py@7gjJ"
            Case 1138
                puzzle = "K98D987C9854s@13A89@z1q2C689DoK"
            Case 1139
                puzzle = "M89@79Aw@85r791Bh2B13o457@jA98@vM"
            ' a0574 = 7 with i = 39 gives 1140. Under a0574 = 8, i = -311 gives 1450 - 311 + 1 =
            ' 1140.
            Case 1140
                puzzle = "J1&91@85j173@9*<D9sD7gv@y65892@9foJ"
            Case 1141
                puzzle = "I16@84A69@p@9f985A79zr1A51%?@<@21Am@87I"
            Case 1142
                puzzle = "J95E876B7g1,A8679<4A89#51B8uE68J"
            Case 1143
                puzzle = "K89E6759B4$98B217B7g49B8795E<K"
            Case 1144
                puzzle = "H1$86B4976n5B9*98B8oB1%58B3k1x7B6g89H"
            Case 1145
                puzzle = "J1$97Aw1763@13@13A98A13A68@71@s96hA1g93J"
            Case 1146
                puzzle = "J15D632C9f15B67g983B8*98C513D95J"
            Case 1147
                puzzle = "K<D1rB98#321@17A95@ofp4B3<D93K"
            Case 1148
                puzzle = "H1e17Bu57861B1$95B3oB6g68B87ix5B2f98H"
            Case 1149
                puzzle = "H79E86A98@9586,7B497Bl985y@<ApE?H"
            ' a0574 = 7 reaches this entry when i Mod 350 = 49, for example i = 49 or i = 399.
            Case 1150
                puzzle = "J86Cq98C1#98C1#98C1gvC8693C79J"
            Case 1151
                puzzle = "I59E976F1u2@5i3m4@9y8F?1EwI"
            Case 1152
                puzzle = "H86E98A79@497lhB214B14953m@pA78E16H"
            Case 1153
                puzzle = "L86D897A89rC67i3jC2143A<5D79L"
            Case 1154
                puzzle = "JvE9tBy8lu@78A<@9617j8B596E81J"
            Case 1155
                puzzle = "K79E8793B9e69B796B3!17B15wElK"
            Case 1156
                puzzle = "K97Ez96B9f87A8&jA2!13B4s2E95K"
            Case 1157
                puzzle = "I21@uA96@98@8&i2A617t59A89&68@95@87A87@98I"
            Case 1158
                puzzle = "K89E786C9&13@14&9t@2!15C213EwK"
            Case 1159
                puzzle = "JwD795C1e15B32!986B3!98C216DwJ"
            ' a0574 = 7 with i = 59 gives 1160. Under a0574 = 8, i = -291 gives 1450 - 291 + 1 =
            ' 1160.
            Case 1160
                puzzle = "H68A98@14A?A16%79A79h5A8g698A76A<@95A63H"
            Case 1161
                puzzle = "H13A86@59A98Avf79A7u86A8#o1A98Ap@51A53H"
            Case 1162
                puzzle = "J?Cm15C1#14C1#13C9f87C9<3C52J"
            Case 1163
                puzzle = "H15@<As91568A15#89@59A<@9f9qA8457i6A61@79H"
            Case 1164
                puzzle = "KjD589Ctg59@149rm@3!791C168DjK"
            Case 1165
                puzzle = "J96Cq61C1g?C8&<C9&<C8971C78J"
            Case 1166
                puzzle = "I,!61@5613m4@,@<A<A43A14@89@tki7@1ej1I"
            Case 1167
                puzzle = "JpE<3B9457?1@87A<@69k8yB<4EiJ"
            Case 1168
                puzzle = "K97D982B9x5178@71A97@4?6159B795D58K"
            Case 1169
                puzzle = "I98E579Fw17@9l14q@7<3Fn1E97I"
            ' Remainder 69 under a0574 = 7 selects this entry, for example i = 69 or i = 419.
            Case 1170
                puzzle = "Mp@21A<@6o8457B7pB1x9m8@sA95@oM"
            Case 1171
                puzzle = "H2!96B15z?6A95@89A6!45A14@89A6j5978B1$69H"
            Case 1172
                puzzle = "H51E93A14@8l1453B869B965ns@79AhEwH"
            Case 1173
                puzzle = "I89E678F<s@9587<6@5172F451E13I"
            Case 1174
                puzzle = "K<E8iC6#21@76gh2@9f95C798E67K"
            Case 1175
                puzzle = "J43E213B9e921A87521,A91*21Bl1E52J"
            Case 1176
                puzzle = "H1$14Bv65m3B1&98Bo8B9#79B815l79B9f98H"
            Case 1177
                puzzle = "H2!798As89l5A96@jA4g89A93@67A784i32A62$51H"
            Case 1178
                puzzle = "H<@978@5sx92BpE921E93B14?658@321@iH"
            Case 1179
                puzzle = "K87D8oC21g13@5321684@9!689C679D95K"
            ' a0574 = 7 with i = 79 gives 1180. Under a0574 = 8, i = -271 gives 1450 - 271 + 1 =
            ' 1180.
            Case 1180
                puzzle = "H8*59B9hk67A97@98A5&97A98@85A3o1684B4#pH"
            Case 1181
                puzzle = "J87E321B6o1587@21A98@143n56B215E89J"
            Case 1182
                puzzle = "J6f13@5s9n6@96@13A79A97A89@59@9x8<3@8*53J"
            Case 1183
                puzzle = "J6f98@4m9h6@13@jA21A79A59@51@8xqm@9*13J"
            Case 1184
                puzzle = "M78@21Ao@1zkrB978B6321749@96A87@81M"
            Case 1185
                puzzle = "K98E8<3B9&pA8*14A5g13B3217E?K"
            Case 1186
                puzzle = "M79@<A13@,917kB8uB8r75o@51A17@96M"
            Case 1187
                puzzle = "KpE9t5B7e97B982B5gvB9716EsK"
            Case 1188
                puzzle = "J98E821B89vr2@78A98@6qo71B1sEhJ"
            Case 1189
                puzzle = "J1$95@795z61@9e15D759D9f14@816os@9e78J"
            ' a0574 = 7 reaches this entry for i = 89 or i = 789, since 789 - 700 = 89.
            Case 1190
                puzzle = "J1$79@17,k8@4g68Dh9D3!v@81y5l@9e98J"
            Case 1191
                puzzle = "J86D975C3f97B17$917B2!68C3<D?J"
            Case 1192
                puzzle = "K89D967C87%p@8rj15@6g598C917D87K"
            Case 1193
                puzzle = "J8g93@8u6m1@5!21D976D2!v@6n3i4@8gwJ"
            Case 1194
                puzzle = "J15E3kB9*h2A761u85A93f98Bj1E62J"
            Case 1195
                puzzle = "J79D687C2$89B61%613B2!21C796DmJ"
            Case 1196
                puzzle = "H<@51A5g897Bq!97@q#k1@2!7zBw!69A81@tH"
            Case 1197
                puzzle = "J15Co58C1e97C8g96C7!32C?14C51J"
            Case 1198
                puzzle = "K57E893C1g21@54#143@1$96C217EjK"
            Case 1199
                puzzle = "J<D<6C9&13B72!172B2$61C678DiJ"
            ' a0574 = 7 with i = 99 gives 1200. Under a0574 = 8, i = -251 gives 1450 - 251 + 1 =
            ' 1200.
            Case 1200
                puzzle = "KkD3iB6159832@97Av@84l173B452DiK"
            Case 1201
                puzzle = "J1e79@8?6491@9%<D781D9#v@r549n@1#78J"
            Case 1202
                puzzle = "I21@68A94@79@1$798Ak1txA84g59@y@93A21@89I"
            Case 1203
                puzzle = "JjCl15C9*iC8*89C9f89C4<5C96J"
            Case 1204
                puzzle = "K98D9yB87&986@79A69@64gi7B892D13K"
            Case 1205
                puzzle = "H7g51B951,lB2!79Bu8B7g21B8v69mB3%uH"
            Case 1206
                puzzle = "J<D8uC1#89Buf8pB9$jCo1D16J"
            Case 1207
                puzzle = "K89E7845B8g98A9&68A6f89B9681E92K"
            Case 1208
                puzzle = "L13Eo8Ayg79@7698<3@3!758A932EjL"
            Case 1209
                puzzle = "J89D9yC1%vBtgm1B2!52C2hDwJ"
            ' Remainder 109 under a0574 = 7 selects this entry, for example i = 109 or i = 459.
            Case 1210
                puzzle = "K97E5982B9&91A9&17A1#13B3<5E32K"
            Case 1211
                puzzle = "K95D982B7865<3@oA91@1596t4B8<DwK"
            Case 1212
                puzzle = "J4!98@9216857@8g49D<5D5f98@3l9h4@2%32J"
            Case 1213
                puzzle = "J<Ep7B<y96ApA<A4951rB896E?J"
            Case 1214
                puzzle = "J1%w@532h94@9!59D1qD9f98@ns569@1g69J"
            Case 1215
                puzzle = "HwE13A98@l87q9B986B4965172@15A51E98H"
            Case 1216
                puzzle = "K213Bl154B<@68@13A79@q@78Byo5B891K"
            Case 1217
                puzzle = "K14D152B52$h9@98A78@69*x7Bq1D21K"
            Case 1218
                puzzle = "K79E6vC8go@h#,8@2g21C713ElK"
            Case 1219
                puzzle = "Izg69@5867943@<@59B1#78Bp@79@654?17@8*<5I"
            ' a0574 = 7 with i = 119 gives 1220. Under a0574 = 8, i = -231 gives 1450 - 231 + 1 =
            ' 1220.
            Case 1220
                puzzle = "KoD2hCv&86@9j8167@7!w1C8,D95K"
            Case 1221
                puzzle = "H2!8<Aw175rA32@<A6%kA15@98An,165Av#vH"
            Case 1222
                puzzle = "K97Dh9C14en@74?5i@9#698C<6DjK"
            Case 1223
                puzzle = "IvE8oF6982@89v763@9784F821E13I"
            Case 1224
                puzzle = "I<@32A61#51@1$r2Aj!9<A84g95@8g597A97@74I"
            Case 1225
                puzzle = "K21D879Cof91@1,5862@2%u8C6vD91K"
            Case 1226
                puzzle = "Ip@98A15@16@1#1wA76n153A74g89@79@,A95@13I"
            Case 1227
                puzzle = "H2$79Biq7wB1#21Bx1B2!84B1u4m5B8g96H"
            Case 1228
                puzzle = "H1g82Bm9vrB8g15Bl1B2!<B1tk74B9e89H"
            Case 1229
                puzzle = "I93E213F21u@hj567@uzF132E21I"
            ' a0574 = 7 reaches this entry when i Mod 350 = 129, for example i = 129 or i = 479.
            ' If a0574 is outside 3 to 8, i = 1230 reaches it directly.
            Case 1230
                puzzle = "K21E13nB1%17B678B1$59B2173E96K"
            Case 1231
                puzzle = "J2!13@91z6m@3#98D9qD7e?@,5m16@1#69J"
            Case 1232
                puzzle = "H<7@21@?9h54C95D687D<Cl971z@h@3kH"
            Case 1233
                puzzle = "J95Ds8C8!98B62!7<B3!pC215D53J"
            Case 1234
                puzzle = "H9*32B8m1653Ap@14A4#13A79@jA8164597B8gnH"
            Case 1235
                puzzle = "J3!<@54986s@9f61D893D9em@3j75i@2%vJ"
            Case 1236
                puzzle = "I81@78A<f89@2%<3A<fu8A59f?@9&974A83@96I"
            Case 1237
                puzzle = "H13E96A17@7i86kB798Bzs951@96A13EwH"
            Case 1238
                puzzle = "H68E13A?@l975hBv3B6h,k@95A13EwH"
            Case 1239
                puzzle = "H<@79A95@98B61#78@1768549@4!132Bp@<Aw@64H"
            ' a0574 = 7 with i = 139 gives 1240. Under a0574 = 8, i = -211 gives 1450 - 211 + 1 =
            ' 1240.
            Case 1240
                puzzle = "J98C9871C7g98C7g98C8gwC8i7CwJ"
            Case 1241
                puzzle = "I13Et9Fs98@32158x@14nF7<EpI"
            Case 1242
                puzzle = "J9e97@q8o64@1#97D568D1$p@3j7516@2!89J"
            Case 1243
                puzzle = "J9f21@945n13@6!69D697D8e98@1794586@7f79J"
            Case 1244
                puzzle = "M79@pA68@4571u2Bj1B8iqj@96A<@wM"
            Case 1245
                puzzle = "J21Eq1B1#?1Aqz967A85goB1wE63J"
            Case 1246
                puzzle = "L?D,1Ah32Cyho6Cv62Am1D69L"
            Case 1247
                puzzle = "Hi@h2@mp496B<Ek3EwBy96<8@o8@17H"
            Case 1248
                puzzle = "J?Cr14C2!<C2!hC9&96C1432C21J"
            Case 1249
                puzzle = "H2!21B176qwA95@14@86Ap@13@89Atx7oB8g87H"
            ' Remainder 149 under a0574 = 7 selects this entry, for example i = 149 or i = 499.
            Case 1250
                puzzle = "L<D9zAn95Ci7zlC79zA168D59L"
            Case 1251
                puzzle = "J79C75968B91@15A13A79Aj@tB2hxC21J"
            Case 1252
                puzzle = "I32E1wF8169@6945n7@9786F<9EzI"
            Case 1253
                puzzle = "I79E86D1evB56vs2B1$89D59E15I"
            Case 1254
                puzzle = "I45@79A79f98@1#958Al!962A82g21@7g814A51@pI"
            Case 1255
                puzzle = "J81E321B1597?AnA21A9?815B<6E69J"
            Case 1256
                puzzle = "J51D492C9!51B72!5<B2!vC5<DjJ"
            Case 1257
                puzzle = "J14D649C7g87B95*958B9f97C967D59J"
            Case 1258
                puzzle = "K<D8uC69f97@7r5h9@9!967C172DlK"
            Case 1259
                puzzle = "Iw@32@61,897@1$214B9fkB87g78@4l78i@k@92I"
            ' a0574 = 7 with i = 159 gives 1260. Under a0574 = 8, i = -191 gives 1450 - 191 + 1 =
            ' 1260.
            Case 1260
                puzzle = "J<Co86C1%<C8!15C2!13C6<4C?J"
            Case 1261
                puzzle = "J5gp@5<7493@1$87D152D2%69@21r495@1$21J"
            Case 1262
                puzzle = "J13D<8C3#95B13#8oB5!16C513D?J"
            Case 1263
                puzzle = "K89D215C98#<@15967z@9*985C1rD,K"
            Case 1264
                puzzle = "K13EuvB1%<A1$13A2%14B15wE?K"
            Case 1265
                puzzle = "K21D792Cw!13@6814579@8g5<C587D13K"
            Case 1266
                puzzle = "K79D321Cof86@?81794@3!3<Cx2DjK"
            Case 1267
                puzzle = "Mo@91A13@8214957B215B965n74@71A<@82M"
            Case 1268
                puzzle = "I21@pA43i82@9fn1ApA51A94f97@871694A96@87I"
            Case 1269
                puzzle = "H9*15B587u61B9&?B8?B1#51Bp64n7B9*98H"
            ' a0574 = 7 reaches this entry for i = 169 or i = 519, both with remainder 169.
            Case 1270
                puzzle = "HvE97A53@8?57vB689B9v7856@79AiEmH"
            Case 1271
                puzzle = "M69@14An@o86715B986Bt79x1@59A?@17M"
            Case 1272
                puzzle = "K89D892C89e79@u4m51@1$321C968D67K"
            Case 1273
                puzzle = "K87Ev53B5g98A1#78A9$<B7495E82K"
            Case 1274
                puzzle = "J98D659C1e78Bj!789B3f97C957DvJ"
            Case 1275
                puzzle = "H21@79A87@95B87g32@7u8164@8&?4B98@79Ao@87H"
            Case 1276
                puzzle = "J94C7h9C9f87C2!98C2!97CmpCuJ"
            Case 1277
                puzzle = "H21@pAt69<4Aofp@jA82@1$2a0851721,6A51@59H"
            Case 1278
                puzzle = "K92E6<C9*79@21%215@1$14C216E?K"
            Case 1279
                puzzle = "H3g987A14rnBp@z@<A96@78@<B7p562A16#51H"
            ' a0574 = 7 with i = 179 gives 1280. Under a0574 = 8, i = -171 gives 1450 - 171 + 1 =
            ' 1280.
            Case 1280
                puzzle = "J21Ez9B1#589A3<7659A63%78Bw1E32J"
            Case 1281
                puzzle = "H2!21B17,592B8&86B983B1$pB5?1x8B4e89H"
            Case 1282
                puzzle = "J78E9hB9f321A7o65tA17#59B859ExJ"
            Case 1283
                puzzle = "K32D987B96f163@79A91@z*982Bo8D13K"
            Case 1284
                puzzle = "L<D759A9321C85xm9Cj98A513D97L"
            Case 1285
                puzzle = "J,D5<C9f89B56g713B3!21C975D21J"
            Case 1286
                puzzle = "KpD8?Cl14s@97A79@816j5C7<D93K"
            Case 1287
                puzzle = "H2%97Bhr4oB1$zB5<B5g51B178j96B9*79H"
            Case 1288
                puzzle = "H68@98A87@71Bzg51@7563<4@9&897B13@97A98@69H"
            Case 1289
                puzzle = "J89Ek1B2$k1A<87496A16$21B967E89J"
            ' Remainder 189 under a0574 = 7 selects this entry, for example i = 189 or i = 539.
            Case 1290
                puzzle = "KpD986C987p6@14A97@tx<Ck4DiK"
            Case 1291
                puzzle = "H<EpA59@xt215B521B9521x3@71A51E32H"
            Case 1292
                puzzle = "K98E793C9f21@49f143@1%<C894E52K"
            Case 1293
                puzzle = "K21E6?C9!<@79e<4@9f62C759EhK"
            Case 1294
                puzzle = "H<E61A96@m49153B132B69783k@87A58EiH"
            Case 1295
                puzzle = "H7f976A91s845A95@21A4#13A76@21A8r5794An!51H"
            Case 1296
                puzzle = "I21E9tF5921@9ny16@8179F679E95I"
            Case 1297
                puzzle = "K98D179B17t496@49A89@j956tB521D61K"
            ' This is the entry that i = Integer.MaxValue reaches under a0574 = 7: the remainder
            ' is 197, and 1100 + 197 + 1 = 1298.
            Case 1298
                puzzle = "H2!1sAs54i2A89@13A2f15A13@?Akr984Ayg69H"
            Case 1299
                puzzle = "K98E56pB6f97A6f98A9f97B57<E58K"
            ' a0574 = 7 with i = 199 gives 1300. Under a0574 = 8, i = -151 gives 1450 - 151 + 1 =
            ' 1300.
            Case 1300
                puzzle = "J21Et9B1$789As16452A<%61B598E57J"
            Case 1301
                puzzle = "H87@pA95@jB61g89@5<89,@9f589Bv@69A92@nH"
            Case 1302
                puzzle = "K21D983C86g89@89761q@9&759C7<D84K"
            Case 1303
                puzzle = "H51@9n@9qlvB17Eu8EpB9y8k6@879@89H"
            Case 1304
                puzzle = "J1%59@osv5@1*21D795D4!95@579,86@1#51J"
            Case 1305
                puzzle = "J<D984C1e13Bm!162B4#96C568D<J"
            Case 1306
                puzzle = "JvD4?C1#21B?*3<B8g51C532D89J"
            Case 1307
                puzzle = "I49@pA98@62@1*892A2ix78A67g86@98@21A13@,I"
            Case 1308
                puzzle = "H21@n9@ily8B13E671E84Bh69k7@769@iH"
            Case 1309
                puzzle = "H97@95A1$152B98#78@52!689@9et9B83g61A<@wH"
            ' a0574 = 7 reaches this entry when i Mod 350 = 209, for example i = 209 or i = 559.
            Case 1310
                puzzle = "J9&32@i85s4@21@14A32A51Aw@89@73h495@9e98J"
            Case 1311
                puzzle = "K82Di3B21$h3@wA96@17#132B632D<K"
            Case 1312
                puzzle = "H9&79B57894lAu@49@89Ah@95@59At45976B3!uH"
            Case 1313
                puzzle = "K95E8152B9%pA9*71A9f89B7689EwK"
            Case 1314
                puzzle = "KvE132C2$16@54!958@1#17C1,E15K"
            Case 1315
                puzzle = "K89E749C9&86@mfj1@1$14C9zE<K"
            Case 1316
                puzzle = "H?EpA98@x8<73B?1B5794t1@98AjE95H"
            Case 1317
                puzzle = "KpD1wB4?8615@21Ao@165?78B8pD96K"
            Case 1318
                puzzle = "H98@985@o67843B15Ej1E32B7n9516@869@?H"
            Case 1319
                puzzle = "J21E896B3i7845@95A<@8k9r1B<4E81J"
            ' a0574 = 7 with i = 219 gives 1320. Under a0574 = 8, i = -131 gives 1450 - 131 + 1 =
            ' 1320.
            Case 1320
                puzzle = "J71E9zB2!r1Ah3o54A21g32B689E51J"
            Case 1321
                puzzle = "K89D<4Bof892@13A87@v$879Bw1D13K"
            Case 1322
                puzzle = "J89C7864C9*87C9f97C9foC9815C62J"
            Case 1323
                puzzle = "I<Eq1F2145@i74?6@z96F598E79I"
            Case 1324
                puzzle = "K79D9nCw!79@758r<@9!892C958D84K"
            Case 1325
                puzzle = "H1g21Bm98r4B4!98B7pB9f93B7956z2B9%93H"
            Case 1326
                puzzle = "J9*79@3n1456@1%53Dn1D6#89@85ix7@5!69J"
            Case 1327
                puzzle = "H8g162A9615873A32@p@21A<@87@96A9871453A59fvH"
            Case 1328
                puzzle = "H17E79A61@k83i4B9<B7k43i@98A68EmH"
            Case 1329
                puzzle = "J21C9756C8!21C2!uC7g89C7856C49J"
            ' Remainder 229 under a0574 = 7 selects this entry, for example i = 229 or i = 579. If
            ' a0574 is outside 3 to 8, i = 1330 selects it directly.
            Case 1330
                puzzle = "J?E153B9*<4Az3k71A94f93B162E45J"
            Case 1331
                puzzle = "H81E95A98@63k987B173B87491r@69A59EhH"
            Case 1332
                puzzle = "L79D794A2143C4k83iC98kA?1DvL"
            Case 1333
                puzzle = "K96E7869B7ejA9f21A2f21B,15EpK"
            Case 1334
                puzzle = "K51D869C14*89@l9sz@1$985Cj1DhK"
            Case 1335
                puzzle = "I79@89A,@78@7%n9A981r57A13&49@16@86Aw@92I"
            Case 1336
                puzzle = "K<D849C97f98@?x571@1*214Cm3D13K"
            Case 1337
                puzzle = "KoE172C8*97@72!z9@9f21C983E91K"
            Case 1338
                puzzle = "H9f79B76158uB2$15B689B4$68Bovq7B2giH"
            Case 1339
                puzzle = "J21D598C2!21B32!n9B2%97Cp7D?J"
            ' a0574 = 7 with i = 239 gives 1340. Under a0574 = 8, i = -111 gives 1450 - 111 + 1 =
            ' 1340.
            Case 1340
                puzzle = "M14@89A59@y15?6B213B743n16@95Aw@81M"
            Case 1341
                puzzle = "Mp@95A95@51rz2B178Bh459?@?Av@uM"
            Case 1342
                puzzle = "H96E89A<@y59863B869B5?8714@13A89E97H"
            Case 1343
                puzzle = "M79@79A87@5893l4B571B7h9562@52Aj@95M"
            Case 1344
                puzzle = "M98@16A51@n91674B321B4n6u5@13A87@51M"
            Case 1345
                puzzle = "H8&13B9n5v3B4#59B968B2f79Bi5sjB7g<H"
            Case 1346
                puzzle = "K15D958C67u82@81Aj@7ul1C2hD84K"
            Case 1347
                puzzle = "IpE894Fh32@98m654@71wF3<EpI"
            Case 1348
                puzzle = "Ip@79A89@n@9*6uA8672159A52!17@79@93A94@74I"
            Case 1349
                puzzle = "I14@78An4p6@1%214AuA89A51#97@973h5A53@96I"
            ' a0574 = 7 with i = 249 gives 1350. Because the divisor is 350, i = 250 moves on to
            ' 1351 instead of wrapping.
            Case 1350
                puzzle = "Iuf68@nx579@<@98A59AuAw@97@r82154@2!3jI"
            Case 1351
                puzzle = "H67@21A89@15B84g89@kh,7@1#513Bp@95A62@21H"
            Case 1352
                puzzle = "J<C8794C9f<C3#<C1$<C8k1C94J"
            Case 1353
                puzzle = "J89C3217C9*89C1$78C1#95CrvC<J"
            Case 1354
                puzzle = "JhC58oC1$61C9*21C8*21C9t7C89J"
            Case 1355
                puzzle = "K95E798C1e21@51%215@1#13C4<E?K"
            Case 1356
                puzzle = "KjD9tCk!96@4r7859@2!6nC7vD95K"
            Case 1357
                puzzle = "J8&15@8791456@7goD498D1$91@69sz2@9*wJ"
            Case 1358
                puzzle = "JjEp4Byin6@79A98@6y8159B973E92J"
            Case 1359
                puzzle = "J15C7432C9f15C9!96C2$89Ch75C21J"
            ' a0574 = 7 reaches this entry for i = 259 or i = 609, both with remainder 259.
            Case 1360
                puzzle = "Hj@86A3ki4B89$21@21A95@1*983B5s986Ap@78H"
            Case 1361
                puzzle = "J7g21@o81453@4f87D321D9&62@9784q1@5gpJ"
            Case 1362
                puzzle = "I74g21@3<7645@j@97B3#78B81@97@x3n51@1#176I"
            Case 1363
                puzzle = "K13D8yB97&958@82A15@63!7?By9D69K"
            Case 1364
                puzzle = "J79D513C5g89Bh#5pB1e98C9tD61J"
            Case 1365
                puzzle = "H1fvBo45p6B9!vB869B7!jB9mt64B8g<H"
            Case 1366
                puzzle = "H1e163As5n69A98@97@98A15@86@98A7216549A49f78H"
            Case 1367
                puzzle = "H95A98@83A59@7g598B76981Bn*21@98A62@76A78H"
            Case 1368
                puzzle = "JpEm9B5!z9A1sj85A59f67B432E51J"
            Case 1369
                puzzle = "Hu@79A1#795B,!79@14#5v@9*<3B17#17A58@oH"
            ' a0574 = 7 with i = 269 gives 1370. Under a0574 = 8, i = -81 gives 1450 - 81 + 1 =
            ' 1370.
            Case 1370
                puzzle = "JwE8uB8451796@91A79@7?9865B162E51J"
            Case 1371
                puzzle = "I21E793F<43@9?8154@7<4F214E?I"
            Case 1372
                puzzle = "J3!67A514m3@13@15A21A16A21@98@169s8A7g98J"
            Case 1373
                puzzle = "J59Cu78C9*79C5g69C7g68Cn79C89J"
            Case 1374
                puzzle = "JjE162B7e7pA9s15jA14#69B6pE52J"
            Case 1375
                puzzle = "K13D589Cng97@7,6n9@9!432C976D85K"
            Case 1376
                puzzle = "H32E97A13@8149q2Bm1Bvrn5@13A92E51H"
            Case 1377
                puzzle = "L<D?4Ai87C5768914C5162A769D98L"
            Case 1378
                puzzle = "K<Dj3C87&21@9v7?5@5!,1C<3DqK"
            Case 1379
                puzzle = "I91E521Fu<@21r849@w15F?9E16I"
            ' Remainder 279 under a0574 = 7 selects this entry, for example i = 279 or i = 629.
            Case 1380
                puzzle = "J86Cr79C1#87C1#98C4!69C6795CnJ"
            Case 1381
                puzzle = "H2$21Bv7q2B59@92@62A51@97@86B84r79B2!87H"
            Case 1382
                puzzle = "K21D895C96*95@k7,81@3fw1C789D96K"
            Case 1383
                puzzle = "H59E87A21@7uz62B516Bu8m14@13A69EnH"
            Case 1384
                puzzle = "H9f13B76<z3A<@21A9e85A95@96A6p5m9B2$95H"
            Case 1385
                puzzle = "M<@32A95@1xtmB849B749<53@69A<@98M"
            Case 1386
                puzzle = "Iz@a08489@57@7g6<A8164o3Ang61@q@97A13@78I"
            Case 1387
                puzzle = "K21E5z9B2!97A1%95A7#13B9583EwK"
            Case 1388
                puzzle = "H1#69Bu68715A51@98A3#17A94@98A8175l9B9*nH"
            Case 1389
                puzzle = "H89E78A79@6571u8B968B875u64@79A87E79H"
            ' a0574 = 7 with i = 289 gives 1390. Under a0574 = 8, i = -61 gives 1450 - 61 + 1 =
            ' 1390.
            Case 1390
                puzzle = "H16@?Ap@15B73!13@t14m5@2%214B59@97A97@nH"
            Case 1391
                puzzle = "J15C95nC7g68D849D9!97C3h2C?J"
            Case 1392
                puzzle = "H2$86B159782B78@59@<A98@j@13B915t7B3!79H"
            Case 1393
                puzzle = "M94@51A51@7p5z2Bn9B5149786@62A98@96M"
            Case 1394
                puzzle = "J89C2173C1$89C8g86C8g21ChwC89J"
            Case 1395
                puzzle = "JnE968B21796z@97A?@8m6159B985E92J"
            Case 1396
                puzzle = "K21E3m1B1%95A3#zA9fwB4968E89K"
            Case 1397
                puzzle = "J95D967C3#98B15#958B1#89C<4D61J"
            Case 1398
                puzzle = "KvE9tC8&51@56gu8@1$<C<3E14K"
            Case 1399
                puzzle = "L95Dr1A1698Cm86159CjhA8uD98L"
            ' a0574 = 7 reaches this entry when i Mod 350 = 299, for example i = 299 or i = 649.
            Case 1400
                puzzle = "J79C1798C2f59C9*89C8g89Cp45C82J"
            Case 1401
                puzzle = "I59@97@1q8m4@2!9hA59A14A79f21@987k63@56@15I"
            Case 1402
                puzzle = "J4#17@743<59@8g89D143D8&98@ho576@6gpJ"
            Case 1403
                puzzle = "J95Ds9C1%89Bp*,2B9&98C978D51J"
            Case 1404
                puzzle = "K79E859C1g14@l$9n@4!hC3<ElK"
            Case 1405
                puzzle = "H15@pA59r78Bv$59@87A97@7!<3B895<3A68@wH"
            Case 1406
                puzzle = "K89E67hB8g97A3g32A9f61B5978E89K"
            Case 1407
                puzzle = "K51E?7C5!68@79f859@9e97C821E13K"
            Case 1408
                puzzle = "H14@15Ak@?B89e21@p78569@1#984Bp@87A95@iH"
            Case 1409
                puzzle = "Ip@79A4t956@1#976A86A86A98&p@975814A78@69I"
            ' a0574 = 7 with i = 309 gives 1410. Under a0574 = 8, i = -41 gives 1450 - 41 + 1 =
            ' 1410.
            Case 1410
                puzzle = "K98E8691B1%<A2$78A9*69B7<3E<K"
            Case 1411
                puzzle = "M15@79A21@875r94B213Bh3ky@69A89@sM"
            Case 1412
                puzzle = "JpE<7B14e921@59A13@n$1yB<3EwJ"
            Case 1413
                puzzle = "J9f97@x578u@8*69D756D8g97@n91576@1#vJ"
            Case 1414
                puzzle = "I51#v@7r<84@<@pAnA21A68@95@p69574@1%613I"
            Case 1415
                puzzle = "J89E769B7o56z@98Aj@697kpB9zEiJ"
            Case 1416
                puzzle = "I97@p@86j173@1ej1A98AjA78g97@8m5963@94@84I"
            Case 1417
                puzzle = "J97E5vB2$569A<89r4A16#89B7uE13J"
            Case 1418
                puzzle = "H1e78Bu15687B2$98B598B1$69B2174563B8!89H"
            Case 1419
                puzzle = "L13D621A17,Cuk814C79lA958D79L"
            ' Remainder 319 under a0574 = 7 selects this entry, for example i = 319 or i = 669. If
            ' a0574 is outside 3 to 8, i = 1420 reaches it directly.
            Case 1420
                puzzle = "L98Dy9A79nC98x715CiwA982D79L"
            Case 1421
                puzzle = "J16C21,C1e91C2!pC7g89C78lCuJ"
            Case 1422
                puzzle = "H81E93A98@5?v76B982B8569p7@98AwE21H"
            Case 1423
                puzzle = "L89D894A5213C76j981C9862A865D98L"
            Case 1424
                puzzle = "I59f78@4987516@21@?B4!<B79@89@l85143@1f<5I"
            Case 1425
                puzzle = "J21D814C4!21B?!8oB3!98C613DwJ"
            Case 1426
                puzzle = "H8&lB9821764A13@98A2&13A89@wA9713n5B2%vH"
            Case 1427
                puzzle = "J4!15@14n6s@3!79D8yD1$59@orv7@1*21J"
            Case 1428
                puzzle = "I59E976F8917@591z?@9657F987E69I"
            Case 1429
                puzzle = "K17E697C1#87@14$869@2g69C879EnK"
            ' a0574 = 7 with i = 329 gives 1430. Under a0574 = 8, i = -21 gives 1450 - 21 + 1 =
            ' 1430.
            Case 1430
                puzzle = "I21@98A79@21@2%p4A1576432A98*73@43@98A21@86I"
            Case 1431
                puzzle = "K32D598C93f21@9517864@8*163Cx9DkK"
            Case 1432
                puzzle = "JpEl1B6gw1Ah45967A56g49B<4EpJ"
            Case 1433
                puzzle = "K98D687C15#69@968,75@8#<9Cj1D15K"
            Case 1434
                puzzle = "I75E9hF6987@94<5t@8?1F4?E<I"
            Case 1435
                puzzle = "H78E97Aj@r59872Bt6B6215943@94A97E82H"
            Case 1436
                puzzle = "J32D513C9*iB62!768B2$79C698D15J"
            Case 1437
                puzzle = "H98@<A86@89Bq!79@15?9y@5gk1B79@32A17@51H"
            Case 1438
                puzzle = "L57D3a0853i4C5l7814C5621A7<D96L"
            Case 1439
                puzzle = "K79D6<Cyg89@?951y@1#8oC3kD16K"
            ' a0574 = 7 reaches this entry for i = 339 or i = 689, both with remainder 339.
            Case 1440
                puzzle = "J?D795C1e21Bu*q1B9&<C9<DwJ"
            Case 1441
                puzzle = "I89@98A58@79@1#216A?96451A15$?@14@21A69@13I"
            Case 1442
                puzzle = "H3%956Ahm956Ap@pA9&68A95@pA8i74lAng43H"
            Case 1443
                puzzle = "H1e98Bo85764B9&<Bj1B8g79B957nrB9f89H"
            Case 1444
                puzzle = "K97D849C14$79@7o6t5@9%579C921D51K"
            Case 1445
                puzzle = "J<D,1C1#98B61#p4B1#32Ch2D79J"
            Case 1446
                puzzle = "J98E,1B7q986A96A57A17n49B986E97J"
            Case 1447
                puzzle = "K69Di7Cw!79@6,n15@9!4<C879D98K"
            ' a0574 = 7 with i = 347 gives 1448. Under a0574 = 8, i = -3 gives 1450 - 3 + 1 =
            ' 1448.
            Case 1448
                puzzle = "H14@21Ar@13B59*79@9h3k6@8g1,Bp@21Aj@96H"
            ' a0574 = 7 reaches this entry when i Mod 350 = 348.
            Case 1449
                puzzle = "Iof86@8576,9@68@13A94A98A32@17@96<573@5!i6I"
            ' a0574 = 7 with i = 349 gives 1450. Under a0574 = 8, i = -1 gives 1450 - 1 + 1 =
            ' 1450, the last entry before the window of a0574 = 8 begins.
            Case 1450
                puzzle = "J21E3jB2!432A4t5i7Aof89B4pE69J"
            ' This is the first entry that a0574 = 8 reaches, when i Mod 750 = 0.
            Case 1451
                ' a0574 = 8 also returns this entry for i = -750. It is the highest index that any
                ' negative i can produce under any a0574 value, because a negative i never leaves
                ' a remainder above 0.
                puzzle = "H98@51A<@1,A<A79@5v#8&1$3<9@jA<A798@51A51@62"
            ' a0574 = 8 with i = 1 or i = 751 gives 1452. With i = -1 it gives 1450 instead, so
            ' the sign of i decides which side of this window's start the result falls.
            Case 1452
                puzzle = "I97A9*y598?!9&7958&83A16A87A4#7598&2!5j6917$91A3!"
            Case 1453
                puzzle = "Ij@32A6ov3A817g5!64B7g93B8*7gr21A7t916A<@6g"
            Case 1454
                puzzle = "I51@87A13#92f1$3!1%tgz6Azg93f4#8g8go!579A75@9e"
            Case 1455
                puzzle = "I79A8gv5r72f7&iq%98A13A59A9f1q2%6gu8<yejA5!"
            Case 1456
                puzzle = "H4m1@5g2isx8C69D14E59DnC71u4kf93@21s"
            Case 1457
                puzzle = "HpA97@15@t9A876g69@o8@1%13@9h@5gn54Ay9@p@79Aj"
            Case 1458
                puzzle = "J93@96@861g1#89@893@62A78A59A68@786@2!5!9784@96@97@"
            Case 1459
                puzzle = "H9e97B5lp798@17@986Bl1C7<B?1@81@6k7uvB9f?"
            ' a0574 = 8 reaches this entry when i Mod 750 = 9, for example i = 9 or i = 759. i =
            ' -9 gives 1442 instead, an entry in the window of a0574 = 7.
            Case 1460
                puzzle = "I13A8#45<@5!9*1#96@3!163Ak!97@2%3!2$96@n4!89A9&"
            Case 1461
                puzzle = "H68@649@9*t<A451@79@59A1*79A13@<@958A6wew@321@61"
            Case 1462
                puzzle = "K9*5!8217543&u8@<@76B4#95B13@13@76!53oh7&9f87A"
            Case 1463
                puzzle = "Ip@97A?!84g1&9f2!m!9tAw!15#3!9*1%15#896A91@1$"
            Case 1464
                puzzle = "K8g4g165z93*u8@71B791E732B13@16%8597143#9%97A"
            Case 1465
                puzzle = "I32A79@143@3#1e1e6fl$164A91$81#2%2!8!68@t9@<A9e"
            Case 1466
                puzzle = "H9f143A76op54@43Ap@j@87Ap@98@65A21@81xsoAo!95"
            Case 1467
                puzzle = "H59A78@21A51A21@97@13me6g3%915?@51@14A89A96@78Ap"
            Case 1468
                puzzle = "K921A8796154@985A69A69*1*4$897A<A621@i?8xA1wA"
            Case 1469
                puzzle = "H79A,@98@v3@8&1#87@59*72!13#891@2!9*97@768@69@21A58"
            ' a0574 = 8 with i = 19 gives 1470. No negative i reaches this entry, because a
            ' negative i under a0574 = 8 gives at most 1451.
            Case 1470
                puzzle = "Ip@13A72@78A95@j@k49!7g1%543<@13@kA21@<A87@9&"
            Case 1471
                puzzle = "I97@13An59r@1$15j@lB7g78B87@752!j@vr95A<@5!"
            Case 1472
                puzzle = "J98C7n6943!91@61wB98E21Bj65@5!<9867,C89@"
            Case 1473
                puzzle = "H89A85@58v693#9732f71@32A9&94A<@7e3<8%v7?568@69Ai"
            Case 1474
                puzzle = "H97A94@598@pAof86@9f1f2!8&9*32@5g978A<@957@pA98"
            Case 1475
                puzzle = "H97@78Ap@967A97A1#856,o!9851r4*63A98Am1@59A96@p"
            Case 1476
                puzzle = "H89B2!y816q2A5u8B13@21Am@95B6p5A759h62$69Bv"
            Case 1477
                puzzle = "J59@pA14@1#65m,9f21@<4A6p@8*<75z6g43@jAj@i@"
            Case 1478
                puzzle = "Jv@7g9<q86*68@<B2!?C4#<B79@1g64n953*98@79@"
            Case 1479
                puzzle = "Ij6!l@t9k74@49@15@21B4f15B89@93@79@z21793@2&o8&"
            ' Remainder 29 under a0574 = 8 selects this entry, for example i = 29 or i = 779. If
            ' a0574 is outside 3 to 8, i = 1480 reaches it directly.
            Case 1480
                puzzle = "Iv@81@umx5!9*9*jB13E68B3!8g4f?651z9@21@1g"
            Case 1481
                puzzle = "H98@<A73ij5A7t@1#21B4!75B3%16@9tA91t4lA21@78"
            Case 1482
                puzzle = "J4#71@l17u4f1#9foA3<7Ch79A1#6%2!3h597w@8*59@"
            Case 1483
                puzzle = "I14@92A89%87g9%2!1*85g2iAj$q!9&2!8*73!q4A93@9&"
            Case 1484
                puzzle = "H97A53@85@i7@5!6#w@95f61$92f695@8%3!98@6<@69@82Aj"
            Case 1485
                puzzle = "Iz@pA5g215$4*9%4#1uf96A9*983*9f9f9fr4!87A<@9f"
            Case 1486
                puzzle = "Kn1A851xu#975A13@?A8*vAj@86A13#6,987kA172A"
            Case 1487
                puzzle = "H98@13A495rnAv#15@13B1$21B98@7g<3Ak9x71A68@?"
            Case 1488
                puzzle = "J95@8*6s9514f89@95B8!82C7!71B95@2!7n4596$91@96@"
            Case 1489
                puzzle = "H1eu57@,9m85A17@98@97B9!86B13@95@96At967j@897e32"
            ' a0574 = 8 with i = 39 gives 1490, and i = 789 gives the same. i = -39 gives 1412
            ' instead.
            Case 1490
                puzzle = "J87uA8749152&92B89@43@16A<@?@78B9*9t67451A9862@"
            Case 1491
                puzzle = "H13A93@juh6A<8,5@97B1e89B97@8u1wA645u78@52A89"
            Case 1492
                puzzle = "H7g5g3!yl8153@5!789@1$8&8&5f1%21@65g21@3217456f2!6!y"
            Case 1493
                puzzle = "J<@2!un614*13@96B8#82C8!51B92@7g1s4k9&21@<@"
            Case 1494
                puzzle = "H1#32B5t14962@59@53!79B1e98B2$217@58@6452i78B1$96"
            Case 1495
                puzzle = "J9*86@7z&97@97B13@?7584!9615s8@85Bp@8g93j@9*51@"
            Case 1496
                puzzle = "L97A4987563#n69@81B<E86B13@859*9h53m6A78B"
            Case 1497
                puzzle = "H98A32@61A86A?@97@s21e5g1$j897@51@93A62A13@95A89"
            Case 1498
                puzzle = "H78@95A96875132A79@97@59A8!a08486@r@87Am6149tA95@<"
            Case 1499
                puzzle = "H6!8&8g9z615m@6g893@8*8g6f9e9*79@89e94@693m85%7$6g<"
            ' a0574 = 8 reaches this entry for i = 49, 799 or 1549, all with remainder 49.
            Case 1500
                puzzle = "H95@172@78@t9AvA<@956%8g8&<93@91A86A7<@59@j1@78"
            Case 1501
                puzzle = "H96B2!7895?14A8i6B97@51A86@13Br<A9758,6#59B13"
            Case 1502
                puzzle = "J21@98@14l87$32@13A15A97A32AwA13@2!3n96v@j@89@"
            Case 1503
                puzzle = "IwA59@91s84&8&i62@<B3!kB68@791f7#93j671@51A9f"
            Case 1504
                puzzle = "J2!vB7#87g496@98emt51C964t*751@57g69f17B8e32@"
            Case 1505
                puzzle = "H97B3!789@145@<*98@2%6g1e1$9*79@2!895@152@<glB95"
            Case 1506
                puzzle = "H21A96@498@85Ayg51@1#1#7g8&3!p@3!964A79@896@58A87"
            Case 1507
                puzzle = "K521A58uw1@i8AuA94f2f4#1wA89A1w@1t94kAl1A"
            Case 1508
                puzzle = "H98@87A8y5963A56g95@97B7g59B21@2%721A6o8,7A15@62"
            Case 1509
                puzzle = "H5!89B6915784@983@968@wA5g96A78@8u@9t@nu675B9f96"
            ' a0574 = 8 with i = 59 gives 1510. Only i >= 0 under a0574 = 8, or i = 1510 passed
            ' straight through when a0574 is outside 3 to 8, reaches this entry.
            Case 1510
                puzzle = "J16@6f83o6v*59@97A98A93A59A79A82@9f2164978e13@89@"
            Case 1511
                puzzle = "J89@61@x7859$32@?A1$vE1$98A69@2%879j16@69@96@"
            Case 1512
                puzzle = "Hp@98A5t16wBj@p@79A1#98A75@51@52B?87169A15@78"
            Case 1513
                puzzle = "K1$6g58,i2*i2@vC<7C896C96@86g5m6i8%9f<A"
            Case 1514
                puzzle = "HjB3!3!9*89@7n9xA95@15Al@87A5<8,@9f1#9&76Bi"
            Case 1515
                puzzle = "H89B9f957j683A13kB13@98Au@uB2i4Aq4n79&21B87"
            Case 1516
                puzzle = "H98@h4@76z592B96@69@nA1$97A?@v@13B49?715@613@79"
            Case 1517
                puzzle = "H68B2!849@1w@1%451@8g9!6f7&1$89@21$79@532@93f15B79"
            Case 1518
                puzzle = "H89B8&r1A79@89@<@1#h43em13g<@13@96@84Aj!95B95"
            Case 1519
                puzzle = "I57g97@576f78@13Bp@?h96%t<974@14B<@9ft94@1#16#"
            ' Remainder 69 under a0574 = 8 selects this entry, for example i = 69 or i = 819. i =
            ' -69 gives 1382 instead.
            Case 1520
                puzzle = "H<A78@j891qA<7e4g15B9*69B2%2$21yA8v3l5@79Ap"
            Case 1521
                puzzle = "I2!51A6,o57f8*1&97@1gwC3!p@2!4#4#4s6ikA1#6$"
            Case 1522
                puzzle = "J1#k@qy6<@1$3!68@82@83gl1@98@1%8g95@9568y1@7g<@"
            Case 1523
                puzzle = "J894B65n173%98A65g79A97A79A1$3hA9*164975nB789@"
            Case 1524
                puzzle = "H598@71@<97t5&3!8g9fm1@17A62@l!8$3!4#9x158?@59@687"
            Case 1525
                puzzle = "I98A14@mA98@79@w@3!<84$n13%62@45@98@15A13@?A8*"
            Case 1526
                puzzle = "J71#1$8o,56!94A95C2hC143CmA1#91y8k$8%974@"
            Case 1527
                puzzle = "H89@95A92@87B68@89@7451632g957tj6@89@15Bp@79A62@85"
            Case 1528
                puzzle = "J1#32@97l5h%6#1%13@1#21C4!z@5g2%7f1r45792@7f21@"
            Case 1529
                puzzle = "H9213@2$51,8l9C21DyE89D87C7i6q8#95@ij"
            ' a0574 = 8 with i = 79 gives 1530. If a0574 is outside 3 to 8, i = 1530 selects it
            ' directly.
            Case 1530
                puzzle = "Jp@1$hk493*49@78A2%wE3!tA32@1e3215784g21@96@"
            Case 1531
                puzzle = "H87@981*697n5vA98F69E13F14A94h?6e89x@21"
            Case 1532
                puzzle = "I<@89@98%7zg7g9fz@59*97A3f173@2%6#6gr2!<5@21@3!"
            Case 1533
                puzzle = "J879Bh95632*21A79f5#896C96*2!621A1$817l549B498@"
            Case 1534
                puzzle = "H769@x*6s59<f5g9*16@?@75A79@89@2!9&7gh97k4&,6@h2"
            Case 1535
                puzzle = "K2!1g<96,5fp#wD95ElD2!j!9?5817&6!rA"
            Case 1536
                puzzle = "J89@7!69y3hej@<ApA,AjA<A<@5!y3<86ei@u@"
            Case 1537
                puzzle = "H13A<@j75t1A78<,6@59A3!iAi@tm1xA2i4q8@13A79"
            Case 1538
                puzzle = "H9*6g8&78915x2@6f893@5sA2!15A749@i#87@9zr51*7g8*59"
            Case 1539
                puzzle = "J1#13B4!59fo8@98&15mtCu1wem9@p&z*16B9ew@"
            ' a0574 = 8 reaches this entry when i Mod 750 = 89, for example i = 89 or i = 839.
            Case 1540
                puzzle = "N97A9*r!6t4<A9!97E2$62An957!96f89A89D"
            Case 1541
                puzzle = "H3!x58@j9hqA97@<@96B1#75Bp@89@97A78u645@321*97"
            Case 1542
                puzzle = "H98E15#86C1s986B2&9$8g59B9571zC9%172E95"
            Case 1543
                puzzle = "H98Ah@8iylAz7g7f93B2!87B5g5g7<3A5783i6@69A14"
            Case 1544
                puzzle = "H21Aq@89p4me1752$13@pA2!95A68@7f9874$8m695p@49A69"
            Case 1545
                puzzle = "H<Ev$17C15u78B1%9*8g82B78o63C1&?1Ew"
            Case 1546
                puzzle = "J<@8g9,16kf84@vB1$75C4#pB21@6fsi854&i@79@"
            Case 1547
                puzzle = "I97f98A8l975@51@849@97B2!75B32@451@63@r5217A6g32!"
            Case 1548
                puzzle = "I76A13@687g4f9e8792@79A86A<A86@,9f7g9%75u@78A1$"
            Case 1549
                puzzle = "I9f78A81#95A987@4<A913jek1,6Au5@794A6gh2A3*9e"
            ' a0574 = 8 with i = 99 gives 1550. i = -99 gives 1352 instead, because a negative
            ' remainder counts down from this window's base.
            Case 1550
                puzzle = "H1%7g9e498675p@2gw1@217A7f15A869@79&<@96?145f7f1#87"
            Case 1551
                puzzle = "I84*87@?1g95@15B68@<t64g14q672@lB97@9&83<@2!91f"
            Case 1552
                puzzle = "J713B7893l4!94A98$wA85A69A9&9<A3!8p56972B<5@"
            Case 1553
                puzzle = "J97@97A78@6f1t6754go@598A172@7gx5i?*97@89A78@p@"
            Case 1554
                puzzle = "H<B8&l498175A1572B89@87A93@59B5796A67o8,!89B?"
            Case 1555
                puzzle = "J69@87@q76<9@6f859@97B3!89B72@m!p@q921x@98@21@"
            Case 1556
                puzzle = "I59A87@s1652g3!o76@jB4!<B13@693f5#z6<53@mA1*"
            Case 1557
                puzzle = "Hh97@1$s864k9C51D13E32D82C1674589#21@<53"
            Case 1558
                puzzle = "H69@973f8yl915A98F74E91FpA84m6ue6879@69"
            Case 1559
                puzzle = "Hm@213@13@1,A69A98@853g5*1#h96@uA21Az9@79@164@87"
            ' Remainder 109 under a0574 = 8 selects this entry, for example i = 109 or i = 859.
            Case 1560
                puzzle = "J9*13@945f21@86B21@5hj6$9<74q@43Bz@8&n97@2!17@"
            Case 1561
                puzzle = "H78A97@94@r1A6?!53@5<@4!u@986@1#9578A172@?@78Ap"
            Case 1562
                puzzle = "I32A89@9<863%6ju51@95A95A71A98@6ot4*8457132@98A2&"
            Case 1563
                puzzle = "I78@71#8r4597!9f8gj@21@65$9z@89@1e5!3!7h3o4e869@7f"
            Case 1564
                puzzle = "IwA4#q6<98%2!7156$79A87A89A9%<67$5!x89k1$mA4#"
            Case 1565
                puzzle = "Iv@91A56p72A621e7g89B6f68B8*9*<uAs4<5An@1%"
            Case 1566
                puzzle = "I9$68Ayl9q!1e2$<A2143Cy59A2!9f1g1uy8kA5$9%"
            Case 1567
                puzzle = "I87A53@79A9!92A16@861792Co87x@95A8g78Aw@97A1$"
            Case 1568
                puzzle = "Jn9B84i753&61A91f9$<8C<%2$i2A1gm51xtB321@"
            Case 1569
                puzzle = "I<@jAv@32%9&6g1$8u4517A87<rg8g2%5*957@?A21@3g"
            ' a0574 = 8 with i = 119 gives 1570. No negative i reaches this entry under any a0574
            ' value.
            Case 1570
                puzzle = "H<@<A7<5,8A8u@9foB1%13B3g,@796A69517nA69@49"
            Case 1571
                puzzle = "H13A84@wA69AhA87A56987$576982A98A91A69Ap@98Aj"
            Case 1572
                puzzle = "K173Ai758j&t9A68@zA3g75A21@86A52!97621t5A913A"
            Case 1573
                puzzle = "I<A13@61A69@j@<@1$8769!u76fw@59@13@,A87@17A2e"
            Case 1574
                puzzle = "J98@1$hx7?el@96B9&?C8g14B14@1#z967?!<@96@"
            Case 1575
                puzzle = "I6!95B?1768g9e7f9*8u@71A86@94f3g1#7g17r4kB1#1#"
            Case 1576
                puzzle = "J89@51@958@9*vA97@85ir4*96mh,@86A1#97@162@74@79@"
            Case 1577
                puzzle = "J8&w@896s15%9*2!pA1457Ck98A3f7f9&kp4978@9!68@"
            Case 1578
                puzzle = "J982B8y6132g92A98e5!798C69e9$i2A5#nu6y1B896@"
            Case 1579
                puzzle = "H<B6f7t914lA7598Bp@17A<@79B5893Ahs5j&uB21"
            ' a0574 = 8 reaches this entry for i = 129 or i = 879. If a0574 is outside 3 to 8, i =
            ' 1580 reaches it directly.
            Case 1580
                puzzle = "H97Ap@68A87A96@98@4587g9f1#857x@<@95AtA21@69A,"
            Case 1581
                puzzle = "I698@98@586@5g<A86@2%j91A173#49@79A8*89@u7@93@17#"
            Case 1582
                puzzle = "H3!3#5g<58xsA9*21C97E59C2$pAy1t52g1$2!15"
            Case 1583
                puzzle = "H97A<@5p@jA43#u@9f1%5#7g6gp@1$721A69@h2@nA74"
            Case 1584
                puzzle = "Hw@15A98@79A7514to@958@8&p@796@168u572Aj@pAp@94"
            Case 1585
                puzzle = "K97B3n5679!13#5968BuE14Bp4ep#1zo7qB95A"
            Case 1586
                puzzle = "I9$<A5px89#9f2%71A4521C8679A9f7f2$764in5A2$1g"
            Case 1587
                puzzle = "Hh2@69@u45hlB2%pA4!91A5!98A5!16Bh5sj9@o@<3"
            Case 1588
                puzzle = "I61@21@t#n3@1$1$59@51#89&94f6,@5g7g89@16#l7@21@4#"
            Case 1589
                puzzle = "J58iAk16t7g14B98@69@,Aj@<@97B1$51493l7An13@"
            ' a0574 = 8 with i = 139 gives 1590. i = -139 gives 1312 instead.
            Case 1590
                puzzle = "H51A75@7k4i3&8497$79@78A8*79A71@8&<64$5rj897@59Aj"
            Case 1591
                puzzle = "H9e51B43ik8@7<@172@63A4!jA95@<4@869@8o6517B7g?"
            Case 1592
                puzzle = "H76A<@98716k$p62%p@79A8*<A97@7e17,g?849761@96A98"
            Case 1593
                puzzle = "H9*<B597x8?A9*689B?EuB91f21A745n693B4*61"
            Case 1594
                puzzle = "K87B<679,f3<g<5BwE13Buf7hg17986j5B94A"
            Case 1595
                puzzle = "J89@68@3<@8g89A71@6*7o5A8o*p@vA9e21@q7@15@21@"
            Case 1596
                puzzle = "J93@98@z1u5#p@z7@<B1enB61@513@8%7621593@83@96@"
            Case 1597
                puzzle = "J2fj@6215,7f9f9f<@1e98C9*91@1#4#2!l798,5@1#91@"
            Case 1598
                puzzle = "I9n@64@4<@4!87A<@6$14tA1,#59@89A7f76@3i@95@14$"
            Case 1599
                puzzle = "J<@9*5,67hg98@96B69@wA98@21Bw@8g7xi83e89@79@"
            ' Remainder 149 under a0574 = 8 selects this entry, for example i = 149, 899 or 1649.
            Case 1600
                puzzle = "IvA2%lq@1$1#7g71@3!215A53!u@9*9e3!68@i6f81A7f"
            Case 1601
                puzzle = "H9*7uA8?v69A659@21@vA7e79A?@98@6pA5hj63Au!51"
            Case 1602
                puzzle = "K3!9*69175jf879@hB789E689B98@s!7869v5#9&79A"
            Case 1603
                puzzle = "I4#p4A,9k1A2h@9f95B7g79B2$87@<3A687u5Aif1&"
            Case 1604
                puzzle = "I7g15B153o4*1g1&9fq1@wA89@15#1$8g1$j81563B9#8&"
            Case 1605
                puzzle = "Hsg17A493<5C1e<8@<@p&958@84@?e69C4h697A6$451"
            Case 1606
                puzzle = "I69@98A15@72!1$9e5$k98,7Az7613g6f4!1$9n@96A95@7g"
            Case 1607
                puzzle = "H1x@98@3n517xB9$79A8*89A8g86A2$97B157694?@98@214"
            Case 1608
                puzzle = "H<7@m!l9h53%7g4g52@89@98A15@71@7%1#9%957?84!679@762"
            Case 1609
                puzzle = "H3!8g5g5m64i8@79@nBw1E9tB95@91@8714l5g9e1ek"
            ' a0574 = 8 with i = 159 gives 1610, and i = 909 gives the same entry.
            Case 1610
                puzzle = "I1#91B5!7j$98B8g14593mA6t149#97B1$698!75B9%9&"
            Case 1611
                puzzle = "H21@893@6n97543A97@<@67A8&32A<@84@58A6<8uy@p7@21"
            Case 1612
                puzzle = "H98@m1e752149tA13F86EkF79Ari857%13k@98"
            Case 1613
                puzzle = "HjB6g16A9s@89@79@mtg2%1#95m8@p@15@6<A8!89Bw"
            Case 1614
                puzzle = "I13@wA6n917@1$9*8*qB1#79B3g4#9e98@497156A85@1%"
            Case 1615
                puzzle = "H98B4#749@983@m!79@1e2!3!2&4#52@1%697@892@86#97B13"
            Case 1616
                puzzle = "I68@96@13#987@2!9*89@21f92f14e859@3g9&p@59f143@78@9e"
            Case 1617
                puzzle = "J15@5g9<7q8&78@21B71@97A98@21B21@2!713j56f93@?@"
            Case 1618
                puzzle = "H32@z9@15@892A13A59@915f8*1&i?@jAvA896@79@t9@67"
            Case 1619
                puzzle = "H51A87@96hm4A759f8g98B2!59B3#8%?vA3j1657@21A69"
            ' a0574 = 8 reaches this entry when i Mod 750 = 169, for example i = 169 or i = 919. i
            ' = -169 gives 1282 instead.
            Case 1620
                puzzle = "H97A79@43@694A832!13@v3@5!u@152@2!4u8Ao8@32@68A71"
            Case 1621
                puzzle = "I<@<@94fz5g8g8g97@pg13A5$821@9*9*4!521f584@62@9*"
            Case 1622
                puzzle = "Hi8@n!q97816%2!8&52@v@51Ak@13@8*1#2!x93<7f1q@1w"
            Case 1623
                puzzle = "H2%iBhq7j9A1$<7BwE61B15#79A49<8763B8g91"
            Case 1624
                puzzle = "J87@98@6h49s@4#n1@15B8gpB?@79&95@<68954@t@87@"
            Case 1625
                puzzle = "J9<Br8v57#79A32!<A13A58A1#173A4$n976154B879@"
            Case 1626
                puzzle = "H95A13@87q<6%z79#97@69A8g92A95@8gk74!6vu872@13A13"
            Case 1627
                puzzle = "H7g5g8g9,17k6@1$143@5*9&1$1#6fw@82!89@8v5967#9e7f21"
            Case 1628
                puzzle = "I621@9f8u57l%97&95B87@95A95@pB4g87&6785943#79@71#"
            Case 1629
                puzzle = "H2%9f9*3j87915@51@87@mp%6f3gk789@89@62@8169745$9&5gv"
            ' a0574 = 8 with i = 179 gives 1630. If a0574 is outside 3 to 8, i = 1630 selects it
            ' directly.
            Case 1630
                puzzle = "I<A51@96A62@51@91@2%2173&z13#98@75@<@13Aj@32A7f"
            Case 1631
                puzzle = "H91@9t@8*m1t@n1@79@69A5*98Ap@43@689@7921fy@432@69"
            Case 1632
                puzzle = "H4#u1A156m,8@<Ap@71A8&94A<@79A89@4sn915A85g69"
            Case 1633
                puzzle = "I87@21@549?17f1$1%j@1*jC9f13@9f9e1$796v582@78@1#"
            Case 1634
                puzzle = "J68@9f6h7?5g98@51A79A51A67A21A68@5$8i7563#79@<@"
            Case 1635
                puzzle = "J5g68B9*sg152@59fv7698C89517&986@98*72!97B1$72@"
            Case 1636
                puzzle = "Hw&98Ap7954nB6f49A7162C9s8A1gwBn75v63A8#w1"
            Case 1637
                puzzle = "H86A97@w@869@9$1&i@87#kf91fj8@7g3!68@589@w@79Ap"
            Case 1638
                puzzle = "J9862A6z5917$87B61@21@13A53@j@?B1#i7r4kA9178@"
            Case 1639
                puzzle = "J21$9f9s5<8&51A14C215C985C86A2!6y3o1e8g1r@"
            ' Remainder 189 under a0574 = 8 selects this entry, for example i = 189 or i = 939.
            Case 1640
                puzzle = "J79@49@817u5&97@98A89AyApA96Az@3!13l498@51@17@"
            Case 1641
                puzzle = "HuA49@<A15A67@21@7u2f8g9*15y2@43@jA86Aj@<A32"
            Case 1642
                puzzle = "H59B9f16kt74A9<4B86@13A97@91B8967A14r859*21B89"
            Case 1643
                puzzle = "H97@51A6vu52A8u@3!89B9*96B6#73@l1An14953A93@49"
            Case 1644
                puzzle = "I15A79@89k1,@783<4@jB2!13B82@978216@756,21@<A9e"
            Case 1645
                puzzle = "K659Ak8i74$1wAp@91A1#13A<@68A58gl1u457A215A"
            Case 1646
                puzzle = "K2!7g6?1y9f94f21D78E13D1$17#84o5r!4#89A"
            Case 1647
                puzzle = "K87B17549t#o1*i3B51E97B97%3o!zi6s2B62A"
            Case 1648
                puzzle = "K1#98@97p54#9n@85g86A97A79A8g856@13*4t9621@9f87A"
            Case 1649
                puzzle = "H1$?B879r51@k1@983@<A3!14A14@521@521@9j6853B1#62"
            ' a0574 = 8 with i = 199 gives 1650. i = -199 gives 1252 instead, an entry in the
            ' window of a0574 = 7.
            Case 1650
                puzzle = "H14A87@l1@79A2$891@3g4!2!1e8g84@p#13A78@968@<A51"
            Case 1651
                puzzle = "H15%97A?ixC9f497@98@97f587@n@21$43Ck7869A6g<8"
            Case 1652
                puzzle = "H93B4!5h6j93A7896B79@78A<@uB,15A,69521f<Bu"
            Case 1653
                puzzle = "J1$97@y2!89@89B67@451768g8576921@96Bw@2!9857@3#79@"
            Case 1654
                puzzle = "IjA13@p@172@7#<6@9&6#9*8%9f21@97f13@781@58@95A2%"
            Case 1655
                puzzle = "I13Av@7?!6#1#w17@qA21A97A51@859#9%1$5<3@,A4#"
            Case 1656
                puzzle = "H79@69A8&91w@95nsv@?A5#87A98@94hmr@897$72Ap@91"
            Case 1657
                puzzle = "J71@15@16n,7@9f913@?B5g<B21@52!97@17x589@j@97@"
            Case 1658
                puzzle = "I89@13@867o51$9#8*21BvE13B2!6f2!4u56217@78@1$"
            Case 1659
                puzzle = "J4!tgk8s16%3!95D1x2CrhD8g1$64m8ue89$p@"
            ' a0574 = 8 reaches this entry for i = 209 or i = 959, both with remainder 209.
            Case 1660
                puzzle = "HwAz@1u@<A9*<5@3%9*4!1e8#72@79&13A68@4<@13A96"
            Case 1661
                puzzle = "Ip@13A4u782@8g5g8&15B1e21B7g3#8g58@896754A78@1&"
            Case 1662
                puzzle = "H9&5g5!8571r92@1g698@7g8*4!9f1e<@74&13@5v79r#1$9e21"
            Case 1663
                puzzle = "K9e1e97n1q%598@<B1qE216B<@<$94h7?e3#96A"
            Case 1664
                puzzle = "J7f<B8&59f976kt%8g79E9&9%952h67$89%32B7f71@"
            Case 1665
                puzzle = "I32@14@w1@m@2!4!89@568?9*769?51@8g1e?@83@9p@w@7&"
            Case 1666
                puzzle = "I521@8*843lie98e89Bp@wAj@79B6g21%4975863#16@63%"
            Case 1667
                puzzle = "I68@13@97&9y@7f2!98@97f76g,!895@1#1gl@17#1w@59@2f"
            Case 1668
                puzzle = "H98@15A8693mvA14@13A3!15A1#98Aj@79A1uz675A51@97"
            Case 1669
                puzzle = "I798@2!ho743&89@51A21A32A69A59A83@1f97514n&89@14$"
            ' a0574 = 8 with i = 219 gives 1670. No negative i reaches this entry, because
            ' negative i under a0574 = 8 tops out at 1451.
            Case 1670
                puzzle = "H<@82A4r7951Ai8@97@98A5g14A<@l@968A8716j9A87@t"
            Case 1671
                puzzle = "K32B?78491e<9%789B79E95Bm!761g49lhsB98A"
            Case 1672
                puzzle = "Il9*79@s896k@98@96@97B8&68B<@49@79@768o54@9ey8e"
            Case 1673
                puzzle = "HkAv@178oqAx13m@pB4#16B91@m8956Ar789k@89A89"
            Case 1674
                puzzle = "H84gvA4n75u1B8g72A89sC6321A9f51Bi8y5lA7&769"
            Case 1675
                puzzle = "J8gh@321*21@13B79@95v32*s9<45@14B69@5!58s@1#97@"
            Case 1676
                puzzle = "I?A97@598@3!2%9e6#r!978A73!94f2!4!2!49@m1@13A9e"
            Case 1677
                puzzle = "In@97A7968q@3e8974@16B2%21B68@321*u@86u71Av@6g"
            Case 1678
                puzzle = "K?B7t4<6g98*jhB79E84B213g21*145nr9B59A"
            Case 1679
                puzzle = "J78&21@589763#68@984@87A59AwA59@3<@7fo6y81@1&i7@"
            ' Remainder 229 under a0574 = 8 selects this entry, for example i = 229 or i = 979. If
            ' a0574 is outside 3 to 8, i = 1680 reaches it directly.
            Case 1680
                puzzle = "H79@97A9e7892A6<@98@<A4g98A97@67@956A3k!59Ap@87"
            Case 1681
                puzzle = "N89A1#86*61u52A9e68E7g89An496*51$76A96D"
            Case 1682
                puzzle = "I68@95A97@87Au@13@2167$8*4f3li@?@32A72@79A51@9&"
            Case 1683
                puzzle = "I15@<@69<8,*9f1&69A1e21A1$13A1$5#9&s215984@21@8&"
            Case 1684
                puzzle = "I72A79@85A68@p@98@8et79!6971e14@<@95@16A84@jA7$"
            Case 1685
                puzzle = "J2!598A7?65gpf13A145@<Al@978A1f81#5i632A13%17@"
            Case 1686
                puzzle = "H97A13@84rk9!53<%86@87A1#wA87@9&8k4!758916?@97A64"
            Case 1687
                puzzle = "H3!2!9f145673oA1$98C98E13C7f79At94m5&1g2!<"
            Case 1688
                puzzle = "I32A?@15A61@91@98@8&8579&6v7#79@?@75@87A13@98A2!"
            Case 1689
                puzzle = "H49@21Ah4r597A<@pB6g8#2!13B82@89A9vs5nA21@u"
            ' a0574 = 8 with i = 239 gives 1690. i = -239 gives 1212 instead.
            Case 1690
                puzzle = "I59@87A17n96@9f1&9e79B1#62B8!8%1$j@7691qA68@2%"
            Case 1691
                puzzle = "Jp@89@8<5,*89@16A96A13A51A?A32@6!5621t4@<@i@"
            Case 1692
                puzzle = "H<@79A?175zB21@21@96A9$97A97@58@93B6s8594A89@51"
            Case 1693
                puzzle = "H78A13@9t@96A69f85@1%5!7g3!9#86@5gx1A78@897@lAz"
            Case 1694
                puzzle = "J98@89@679@7e84A71@9f8o4A516$59@95A9*21@596@17@14@"
            Case 1695
                puzzle = "J?@5g5916n3*14@iB87@79A79@<B13@3!876i54#79@86@"
            Case 1696
                puzzle = "H6#89B9517tx@<@9hAy9E<3A162@84@z57i?B9e<"
            Case 1697
                puzzle = "IvAz@793f8g2!16m@15Aa08478Ap@q9f2&4#5976@16A9e"
            Case 1698
                puzzle = "Ip@<@14e9q@2!9*p@58*h#49&8l@9*3g95@m!172@69@2!"
            Case 1699
                puzzle = "H97B8g8g9f13@n74rAp@95A87@87A597862@3%9*3!21B95"
            ' a0574 = 8 with i = 249 gives 1700. With divisor 750, i = 250 gives 1701 here, where
            ' a window with divisor 250 would wrap back to its start.
            Case 1700
                puzzle = "H5!9*9e93l1784A1%95C14E81C8guAi5y86#2&1#91"
            Case 1701
                puzzle = "I7g86At72i6%2g8g4!1$62E1%7#1e9*9&49kr81A1*1$"
            Case 1702
                puzzle = "H8&215A9451sl@13A69@32@59Aj@97@65A13@975168wA14#13"
            Case 1703
                puzzle = "I79@14@74f9mf9$8&i@81#<A6#8o@1#9&3!u2!789@51@9e"
            Case 1704
                puzzle = "H2!8!7gtm4i5@2$521@6pA3#97A621@59fj@56432hg9%9!65"
            Case 1705
                puzzle = "H<A32@p@8y@4g1#p@71#98e54#986@9f9*98@598@w@pA59"
            Case 1706
                puzzle = "Ip7jB549173#98B9!217@95A79@78g92B1*8xq<B94<&"
            Case 1707
                puzzle = "H1%1#7fp7j586@79%86@zA91#152Ap@9$892@6j1789$1$5gx"
            Case 1708
                puzzle = "Jv@1#9215y6$p@79A8%<E5!69A92@9*1576o8%21@13@"
            Case 1709
                puzzle = "H4!5#8g3m6iz@79f79@9e9$2%1$4#p@8&895@549m86!9&4!72"
            ' a0574 = 8 reaches this entry when i Mod 750 = 259, for example i = 259 or i = 1009.
            Case 1710
                puzzle = "Jh@p@6m589$51@172@nB5!<B<@4p@6$83i5j@97@96@"
            Case 1711
                puzzle = "H9f51Bxtm15A1$821B78E97B57gvA9175?68B9&59"
            Case 1712
                puzzle = "J95C6h7492e94@67<BuE98B2i8@1*4r57<8C97@"
            Case 1713
                puzzle = "I89@<&615s84g9*iC9#69C3!84C2%1$984p52&698@2$"
            Case 1714
                puzzle = "J89$9*98621q%86A21A98@68A57@14A15A7gy61593f1$897@"
            Case 1715
                puzzle = "H51#vA14toC8&,1@p@zgv5@69@ng98Cz7o6A6g789"
            Case 1716
                puzzle = "J49f8g72h593%97A<@89AjAwA13@61A9e1q6o7%2f1r@"
            Case 1717
                puzzle = "J7g98@168#32@pB32@95zm&9521,6@78B<@4f1543@7gw@"
            Case 1718
                puzzle = "H1$7g8&x798152@1g73D15E96D2%13@154r92*4!2!<"
            Case 1719
                puzzle = "Ii@p@r815mg1#9f21BjE61B1#5*9e3<49786@v@9!"
            ' a0574 = 8 with i = 269 gives 1720. i = -269 gives 1182 instead.
            Case 1720
                puzzle = "H95@97A21@71A86953217@987@9f98@957@875?961A98@?A81@82"
            Case 1721
                puzzle = "I15@98Ar!16B8k7A91#h5$8p#4<A,<B2%r2A17@5!"
            Case 1722
                puzzle = "J3!96@j96s8e1#9#91@1$<C9*w@1%9f7gsx92h@9!51@"
            Case 1723
                puzzle = "K8g68@t6745g697@13&14AnA13A9f164@<&n17954@3*95A"
            Case 1724
                puzzle = "I6!vAh4ku*3g3#59A76iC9768A9$1$1#7h49l3A9e1#"
            Case 1725
                puzzle = "I89A7g1689@8*3!5*15@3!945Ang13@8g8*9*97@982&,A9&"
            Case 1726
                puzzle = "I89@13@875?x!9&1#j@3!13C2&<@1&5g7gu617458@78@2!"
            Case 1727
                puzzle = "Iv@15A3m1x@2e8?1@<B9&pBv@7zg72@8567<A61@2$"
            Case 1728
                puzzle = "H32A87@1$7l1A9t*69@vA5f68A14@9*49tA6<*96@13A21"
            Case 1729
                puzzle = "IwA4#97h@3!8g5!64@1e4<A89*97@7&9f9f95@495*82A7f"
            ' Remainder 279 under a0574 = 8 selects this entry, for example i = 279 or i = 1029.
            ' If a0574 is outside 3 to 8, i = 1730 selects it directly.
            Case 1730
                puzzle = "H89@16A956<7zA87@k@79A6g13A81@w@97A21578649A78@15"
            Case 1731
                puzzle = "I8&<B78q16g9e1%9*869@78A13@97f8g6g1e7u8452B8*1%"
            Case 1732
                puzzle = "Hm1@13@6957<zB9eoA6f97A6f98A3!13B591z7?@89@968"
            Case 1733
                puzzle = "I?@<@981@59@8*8&z@1q7ng7916543@9%9f69@62@217@51@1e"
            Case 1734
                puzzle = "K<Bxks1g89&4<8BvE86B1r#j$21759t4BpA"
            Case 1735
                puzzle = "H87@pA5z3<6A,2@u@89A8*96Ap@89@917A2i5743A98@96"
            Case 1736
                puzzle = "I86@<@52!798@1$1g79@58g16#21&985@1%9*98@69f9y@78@5!"
            Case 1737
                puzzle = "J7g3jAyn1$j$qA<5@98A<@7<A9f49f716932A93f51@"
            Case 1738
                puzzle = "H132@98@3l587vB1%94A9#97A1&zA1$<Bm65,h@v@<6"
            Case 1739
                puzzle = "H14@891*321578xAvF32E21F45Ax71u8eo13@92"
            ' a0574 = 8 with i = 289 gives 1740, and i = 1039 gives the same entry.
            Case 1740
                puzzle = "H13A59@21@9<A9te<@597@5&76@913@9*9857A2h@89@82A68"
            Case 1741
                puzzle = "H216@53!859v72$1%1#w@79@98At@86@1#9f9fn576pg769@154"
            Case 1742
                puzzle = "J21@13@974n65@2!<5@98B4#87B71@17#98@1uz72@,@94@"
            Case 1743
                puzzle = "H93E61#wC,8<5B9e1$9f21B74q21C1f978E97"
            Case 1744
                puzzle = "I4!jB6j813g1#1$7fy9@96A32@78g4!5!4fhos5B1f6g"
            Case 1745
                puzzle = "I59@17Ami43Av3#43@78A1#13A98@5!o86A91z75A62@4#"
            Case 1746
                puzzle = "I3#613A5!857g<B2%,6khA1459r#98B5!798%pA71#4g"
            Case 1747
                puzzle = "I961f79@73o145@v@21@76B8g98Bp@p@<@6<57u@9ei5&"
            Case 1748
                puzzle = "H2%568A1qn97A9v@<@71A4!98A<@86@986A1786?4A89e89"
            Case 1749
                puzzle = "I79@?@o816y$1%6f91B21E97B1f7e9#k789r4@98@9f"
            ' a0574 = 8 reaches this entry for i = 299 or i = 1049. i = -299 gives 1152 instead.
            Case 1750
                puzzle = "H21B6g1w@9n@93#75@3#1$8&1$4#v@8g1s@y8@13#15B95"
            Case 1751
                puzzle = "H14@<A3j85691A32@83A2!97A8!87A<@98A593ly1Aj@j"
            Case 1752
                puzzle = "H79@97A15@89Al817459@892@7f97@m3@7q6i82A98@21A87@13"
            Case 1753
                puzzle = "H9e1563@679j85A95@98@13B1$78B61@21@<A1rk49@658g95"
            Case 1754
                puzzle = "Iw@<A8s549@7g9*8g86B1$?B7f9!9%57@5971xA78@2$"
            Case 1755
                puzzle = "I97@13A78@21Aw@68@7598!5!9f957n@32@59A21@17A15@2%"
            Case 1756
                puzzle = "I9e79Bo1675$9f3g9f7<@13A61@w$9*5!4!74<t6B2%9f"
            Case 1757
                puzzle = "I86@16@8u*32!9e8*95@9f895Aj!83@2!2%4#ygo87@67@5!"
            Case 1758
                puzzle = "I15A3!57<@5#1$1g86@9f869Amg97@1%5!4gk@k1&rA9&"
            Case 1759
                puzzle = "Jv@1gh?954*s@89Bq@86A98@78B95@3#p64589*<@21@"
            ' a0574 = 8 with i = 309 gives 1760. No negative i can select this entry.
            Case 1760
                puzzle = "H93A21@86A89A13@96@n59*3!3%86<3@59@97A97A89@nA58"
            Case 1761
                puzzle = "H1e<Bt94<56@97@978B?1Co1B695@96@8713k49B1$87"
            Case 1762
                puzzle = "J96@13A<@9*763i45f21@893A792@8gn54917$<@wA49@89@"
            Case 1763
                puzzle = "J86@13@9781q&68@uA87A89A15A79A89@8*7495h2@89@?@"
            Case 1764
                puzzle = "J9*98B1#uf<5@16$p64kCkh9*<7@z&83%16B1$w@"
            Case 1765
                puzzle = "IpAp@5v@6#2!3!4$14$l1A81#95f1g1g9*l@8y@wA1#"
            Case 1766
                puzzle = "K81B8u6217%698eu8B98E<B98*617#69514n3B59A"
            Case 1767
                puzzle = "J2!uf863j17g9!61C4#21C3!91C3!2$n75914&if?@"
            Case 1768
                puzzle = "I217@2!m89$7g96@145@84A13ApA61@8u@1%9eqn&51@21%"
            Case 1769
                puzzle = "N91A8&97$5614mA1#21E8g97A91r7f79&49A95D"
            ' Remainder 319 under a0574 = 8 selects this entry, for example i = 319 or i = 1069.
            Case 1770
                puzzle = "H1#13B4572h9@689@945@wA3!21A98@132@721@6i?75B5!62"
            Case 1771
                puzzle = "I89@79@,!n7g1#2!j@15$13A6g521@1e6g4f4uft9@78@1e"
            Case 1772
                puzzle = "J1ep@5?4986!9!1f?A2$97A4!86A1#1#1#598y?6@1g93@"
            Case 1773
                puzzle = "H9f<8A8x5is@pA59@94@17A<@21@<A68@574<r8A13%97"
            Case 1774
                puzzle = "I1q@79@6hg8*79@876@95A93AwA59@795@9*2$9854@<@71#"
            Case 1775
                puzzle = "I4!97A79f21A96k8s1B1%9*1*21Bo7rz1A9*598A8%8*"
            Case 1776
                puzzle = "H2%21B3m64i5@15@513A9tE1rA986@15@87561u2B9e81"
            Case 1777
                puzzle = "H51A21@96A86A?@14@z21$3!9*21z3@51@<A97A51@32A79"
            Case 1778
                puzzle = "I5g97A<86u7%9f7f9&3!85E9*4!2!4!8%156,792A2!9e"
            Case 1779
                puzzle = "J8g86B1$71@6<@13@9q682C789x5@,@598@1$13B5gl@"
            ' a0574 = 8 with i = 329 gives 1780. If a0574 is outside 3 to 8, i = 1780 reaches it
            ' directly.
            Case 1780
                puzzle = "H?B7f154m869A1x2B?@pA15@97Bo15A3o7x8!21B95"
            Case 1781
                puzzle = "H1%532Anu1x7@79A98@98A2g95A21@63A57@8k9vsA?!56"
            Case 1782
                puzzle = "I68@15A4976n@3f9f2!15B9&79B6$2!8g32@3l457Aj@2!"
            Case 1783
                puzzle = "I1$i8A6!k9f68B1%8m9156A498215*?B7gi6f13A58g3#"
            Case 1784
                puzzle = "I79@<A54hsAz5g3!21B5#13B1%8&4978Ao1784A97@9&"
            Case 1785
                puzzle = "H96A14@621@21A75f89@9f5g7g7!9*21@9e658A51@132@32A51"
            Case 1786
                puzzle = "Ip@15A92f21f8&1$7g67g173A45f92f9f9*8g52!984A52@9&"
            Case 1787
                puzzle = "I98A<@49@981@1%579@9f5g7f8*1f59@51#13@9t@l@62A4#"
            Case 1788
                puzzle = "H21@59A43i7865A95@97@q@97A<@n@97@jA8l73i5A86@69"
            Case 1789
                puzzle = "K9zA7l5i8@869A91A89*3#1$154AjA<9@i8?45A798A"
            ' a0574 = 8 reaches this entry when i Mod 750 = 339, for example i = 339 or i = 1089.
            ' i = -339 gives 1112 instead.
            Case 1790
                puzzle = "It9@2%497h53#21&21Bw@32Ak@21B4!79fk9s64!p@94$"
            Case 1791
                puzzle = "H2!?B8uv62@143@9z@98A8*95A86@721@698@6yoqB9f79"
            Case 1792
                puzzle = "K9f1e51s6jg957@<B895E896B13@96f6o7h5%9$93A"
            Case 1793
                puzzle = "J5*98B8gr!821@o*91s86C79645f984@81g86g15B3#p@"
            Case 1794
                puzzle = "I93@15A614?7@1%2!3#87B6g95B1e7!1$98@8ki4A21@6f"
            Case 1795
                puzzle = "K8*8g5v69m$794@<@86B4!93B<@59@?%81795x$9#79A"
            Case 1796
                puzzle = "I796@15@h9*6g86@984@98A97ApAp@9n@9$9e4i2@72@45f"
            Case 1797
                puzzle = "I8*89Bo1453f9*3g8&143@97A61@82g3g3!1e15lt4B4#9e"
            Case 1798
                puzzle = "H7g1%6!95<6783@3#562@879A5*98A798@16#13@9zq61#3#4#71"
            Case 1799
                puzzle = "K1#1$h76u5#w1@79Bj3E214B89@ng975zp&5g97A"
            ' a0574 = 8 with i = 349 gives 1800. Under a0574 = 6 or 7 the same i = 349 gives that
            ' window's last entry, but here the window continues for another 400 entries.
            Case 1800
                puzzle = "I97A95@v@s9@83g21@7e1#3!9*8&62@6gr2@132@85@51A9f"
            Case 1801
                puzzle = "I<A59@86o14*7et59@89B2!96B83@q2!3#m91t6@<A5!"
            Case 1802
                puzzle = "H89@89A96@21A4hu765@579@7g98@793@8u167wA?@51A86@93"
            Case 1803
                puzzle = "I2e8yA73ijA3k@8g79B2%65B9*91@u6A68<73A89#5!"
            Case 1804
                puzzle = "H1#97B56y8913@79@82!,B3%15B8#213@14@68k1s4B1%51"
            Case 1805
                puzzle = "H9!2!2!8714r92@32@97C217C984Cj@14@8y9<6$9!8$51"
            Case 1806
                puzzle = "H97B6f859@521@2!814@1$5g9&5!8*<@yg13@789@q!96B72"
            Case 1807
                puzzle = "H1#pBm6593h@<@45!13B7$85B3#749@98@9821y63B3#91"
            Case 1808
                puzzle = "I21@98@13%682g5!3!15@52!59A6f986@9*1e4#549fm1@96@1$"
            Case 1809
                puzzle = "I1e79B7gh4#89B5!7q89vA2i583%54B2!968!86B9*9*"
            ' Remainder 359 under a0574 = 8 selects this entry, for example i = 359 or i = 1109. i
            ' = -359 gives 1092 instead, an entry in the window of a0574 = 6.
            Case 1810
                puzzle = "H89%21A582179C6#214@15@63#957@72@52!84C8495mA3!3<"
            Case 1811
                puzzle = "H7glp@95,817A<@68@98B2!84B32@j@kA7o,61@p7#w"
            Case 1812
                puzzle = "Ip7@68@8u@7g14A14@2!7568Ao3!58@98A2gq@s9@16@h$"
            Case 1813
                puzzle = "I49@21A68@x!2$1#2$<,869A7<593f3g5g8*152@97A13@5%"
            Case 1814
                puzzle = "H32B1%152@769@9f983@8&2f5!9f1%97@<%97@978@78e73B21"
            Case 1815
                puzzle = "H13A49@x1@32A52!13@1#2$6g7f3!13@7go8Az@659@96Aw"
            Case 1816
                puzzle = "I3g49A1z6s5#2!7g98A6w1C9874A2!3e6g4uh7lA8#8!"
            Case 1817
                puzzle = "Jp@7gy<6ue98@98A7g<E2f15Ah@3guk174f15@21@"
            Case 1818
                puzzle = "H3!9f2!<879453@59@71C172C9tC13@<@k7z63!3#1#w"
            Case 1819
                puzzle = "H13@t9@k@162A61A87@921$4g9f5621@87A13A<5@57@z9@69"
            ' a0574 = 8 with i = 369 gives 1820, and i = 1119 gives the same entry.
            Case 1820
                puzzle = "Jv@62@65z?!97@9<@78B1#84B87@521@5!9tl74@69@89@"
            Case 1821
                puzzle = "J21@p@px95#51@k1@<B9*oBw@521@7!t5v62@j@w@"
            Case 1822
                puzzle = "H1#<8Ao451683@<A98Ai8E768Aa08477@t5916yA96f59"
            Case 1823
                puzzle = "I6fvAz917r#1g5g71A1#98A4#96A6!7f2!85?6917A5!8%"
            Case 1824
                puzzle = "I2!pA98e82A69,mhB8*2!5g15B17894562A9$o8A4#1f"
            Case 1825
                puzzle = "I68@<A89@51A<@78@9e93l!87xg79@p@85Aw@93A95@7g"
            Case 1826
                puzzle = "Hi@n7gt5916yA<F86E71F95An4s91es21@?"
            Case 1827
                puzzle = "Ha08553@q7h4lA83g79@79A1f51Aj@7$h3A921x578@95A96"
            Case 1828
                puzzle = "Ji#62@k8u1%13Aj@,A89A51A85@72A3!163n75@3!i8@"
            Case 1829
                puzzle = "J9&79@865,<*9f2$78B8g8g6f95B8g1#1#958764?@2!<@"
            ' a0574 = 8 reaches this entry for i = 379 or i = 1129. If a0574 is outside 3 to 8, i
            ' = 1830 selects it directly.
            Case 1830
                puzzle = "J3!13B2$92*164@21go6784C79?6f?1@78gwe75B8g96@"
            Case 1831
                puzzle = "J8oBh6s54#sA79%2g8uCuf7g968A8*7<95r8B798@"
            Case 1832
                puzzle = "HwB2!?1795xA6982B,@pA<@95B3217A7951,2&95B<"
            Case 1833
                puzzle = "HpA86@452i7tA49fiB87E76B7g5vA9y65n3@89A91"
            Case 1834
                puzzle = "K9!1#9516?4f679@<B798E698B21@<*74l893e9e89A"
            Case 1835
                puzzle = "I7g8oA8*713e13B7gk943hA687152$89B6!v3*71Ang9e"
            Case 1836
                puzzle = "J<@4#6<s59%97@69A5#pE2$14A91@2!i85y6#78@21@"
            Case 1837
                puzzle = "Iv@85g754i63f9&2e86@95@21$y9@59@5!5!2!ni457$<5@9&"
            Case 1838
                puzzle = "I3!pB4#?8%79B3!9<5t7A8py2e97B1$153#14B1$2e"
            Case 1839
                puzzle = "Hl@13A1#7596A9h@p@14A9etA<@14@5,A761#<A95@51"
            ' a0574 = 8 with i = 389 gives 1840. i = -389 gives 1062 instead.
            Case 1840
                puzzle = "K4!5gi53n6*k1@986@wA2$51A21@968@79f4rk17g6#<A"
            Case 1841
                puzzle = "I78@21Au78xA4p#2!<B4#51B7$4f9875A957213A51@2g"
            Case 1842
                puzzle = "H78A98@96kz7A1,k6@15B3f87B59@2h974A4l7891@95A?"
            Case 1843
                puzzle = "I68@87@5498763!1#9&97@1#98C7g69@9f4!5!8576uj@96@5!"
            Case 1844
                puzzle = "H8g7<4@xhq2A53@13@51B1*98B69@v@89Aj58679@321*87"
            Case 1845
                puzzle = "I97A86@n9573%1*8i7@?B9f51Bx@5i#6g84si5@68A3!"
            Case 1846
                puzzle = "J87iAy69532f21B89@21@69A32@21@,B5!k689173A8975@"
            Case 1847
                puzzle = "H8&jB6oh743@98@52!13B8#97B9f4<@96@ju5716B5!32"
            ' This is the entry that i = Integer.MaxValue reaches under a0574 = 8: 2147483647 Mod
            ' 750 = 397, and 1450 + 397 + 1 = 1848.
            Case 1848
                puzzle = "H51A79@87@684g9e9f51@91*<A3#4p@1f4#3!l13@72@?A87"
            Case 1849
                puzzle = "H13B2$3#6fp@9m658A51@15A83@21A798,6@9%9!9e86Bv"
            ' a0574 = 8 with i = 399 gives 1850, and i = 1149 gives the same entry.
            Case 1850
                puzzle = "J98@9*6149q8#79@13B8g21C3g?Bl@2!kh794$69@95@"
            Case 1851
                puzzle = "I<9@v@9z@1$78A96@9*u78A521*75@61A2!53@859@94@21$"
            Case 1852
                puzzle = "J97@51@h2@3#jA94@1&9578A,7!69@51A1e89@8o@w@94@"
            Case 1853
                puzzle = "J1epB8g67f9m@89*714o5Cp749#z9@m!<&pB9e17@"
            Case 1854
                puzzle = "I97A97@6<@8g5!9f1f98*697Azg76e8*6g2!32@7j@95A1$"
            Case 1855
                puzzle = "H51A96@961z72A521$9*79B8gjB5f1#9564A8r9m4@71Ap"
            Case 1856
                puzzle = "H98@16A51@z9A57Ap@o8*4#6g9816@13AmA759@89A<@17"
            Case 1857
                puzzle = "J13@79@321@4f14A21@2!iwA215*p@89A9$75@985@96@79@"
            Case 1858
                puzzle = "K5$8&7z9132e9m@21B985E913B93@<g58i3j*1*51A"
            Case 1859
                puzzle = "J71#p@o51,&97Ak@84A17A<A21@89A8g?89451@4e8<@"
            ' Remainder 409 under a0574 = 8 selects this entry, for example i = 409 or i = 1159. i
            ' = -409 gives 1042 instead.
            Case 1860
                puzzle = "J89C5967z3#87@5921B32E51Bij@1#mp56zC<@"
            Case 1861
                puzzle = "J76g3!1598y2&uA89C895C6<C59A1#6971z5$8*217@"
            Case 1862
                puzzle = "I21@93A95@84g7f8$9&8497561Aq<98%9&9&5#759@97A13@8&"
            Case 1863
                puzzle = "I2$<A65i7,#9!5g15@7g89C8g82@2!6f1e8xo173A7f2$"
            Case 1864
                puzzle = "I<@13@76i5jf9#7g97A9fhA1%13A6f1#9*8,56m1@w@1e"
            Case 1865
                puzzle = "H89B1#689@679@15$13@6#1%8g8&2!58@4f3<@759@56g87B97"
            Case 1866
                puzzle = "I4!o8A6oh7A978@9&97B2g32B1e13@163A543m6A<%8e"
            Case 1867
                puzzle = "K2!9&59z3<*986@nB1,E<3B98@83*k7z91&6fiA"
            Case 1868
                puzzle = "H2!1#9*it45l@21@98B217E498B<@21@871x93#6g2!v"
            Case 1869
                puzzle = "H75A21@9<@13A65g,@3#3!7g1$8$21@4#6kA81@i8@96A69"
            ' a0574 = 8 with i = 419 gives 1870. No negative i reaches this entry under any a0574
            ' value.
            Case 1870
                puzzle = "H98A86@879?64A571#7g71B8*96B2f5#78oA9k71,@,A51"
            Case 1871
                puzzle = "I86@97@8y@86@958Av@i7#1$8g9178@?A152@68@u1@o@2$"
            Case 1872
                puzzle = "H13@pA5714?9A83g21@92B8g89B58@6f216Ax95?1A97@79"
            Case 1873
                puzzle = "I13@51Av@97A87@89@9e<73&87jg59@p@14A98@98Aj@8&"
            Case 1874
                puzzle = "JjC721r84e98@kpB13E51B51,@8g9813lyCp@"
            Case 1875
                puzzle = "Jx89A96ny3e13B69@13@pAv@14@82B9e983l451A1,2@"
            Case 1876
                puzzle = "HnB1%1#9f79@9786,A<@13Av@86A64s59@7e2!5!97B?"
            Case 1877
                puzzle = "H89B2$921@589@3e<5@3!1#3!1e2e72@89&79@965@94*74B69"
            Case 1878
                puzzle = "I<A59@6<@9*1#,98@79@214Aw1@68@514#7&13@4?@sA3!"
            Case 1879
                puzzle = "J84@1#4962h3e13@uB7gjC7%68Bv@9f578,lg98@21@"
            ' a0574 = 8 reaches this entry when i Mod 750 = 429, for example i = 429 or i = 1179.
            ' If a0574 is outside 3 to 8, i = 1880 reaches it directly.
            Case 1880
                puzzle = "J1e95B8&21*67?584g8gjE1$3!6z7k1g86g68B1$i@"
            Case 1881
                puzzle = "J13C943m58!89@2164B86E51B7986@9f957zl1C94@"
            Case 1882
                puzzle = "H1%7<Am98p56@86A79@32A1#79A53@21A69@16957j8A81g89"
            Case 1883
                puzzle = "J79@p@695817$98@621@75A68A15A97@987@6g1u57j@w@98@"
            Case 1884
                puzzle = "I89@21@k1@16@1$5g89@yr85#x9k13@2!1f21@j@698@92@9*"
            Case 1885
                puzzle = "H8&1*1$61749k8@79@87@9r7f3&7f86497@v@h@u5hj&1#2%21"
            Case 1886
                puzzle = "H79@69A98@16A45in63@1z@9!86@214@67q4n9A13@78A21@57"
            Case 1887
                puzzle = "H5!68B9,57861A2!983BlEpB14$86A3o17856B2g79"
            Case 1888
                puzzle = "H21&89A1,962C8*894@97@32!z5@58@k!86Cr9758A9f497"
            Case 1889
                puzzle = "J3!69@i4#<@52B68@5816,#176o58@,B<@3!78u@1#96@"
            ' a0574 = 8 with i = 439 gives 1890. i = -439 gives 1012 instead.
            Case 1890
                puzzle = "H821@91@63217895B2fjA1$13A4#?A1#21Bl917t4@h@i2"
            Case 1891
                puzzle = "J59@4!72hx9$98@21A69A21A74ApA13@8g573o64f98@78@"
            Case 1892
                puzzle = "Ip@p@67k493!2!9f?@2e95C9!13@1#2$8*q9v7n@z@9&"
            Case 1893
                puzzle = "Jp#5!7v5t9#51A96@93ApA79A79@87A8er59172f1g721@"
            Case 1894
                puzzle = "J1453A?z951&15B21@62@13Av@z@79B7f8<957xAz95@"
            Case 1895
                puzzle = "Ip@63!49np6*2!9f?@21@78es2@97@9f1e1$l8u14e1w@6g"
            Case 1896
                puzzle = "J94f67@5816sg97A84@78A98A15A<@pA5%r21579@1gu8@"
            Case 1897
                puzzle = "H93A85@75z692A7kx13@61A9!<A?@7zi56A97qh6@86Aw"
            Case 1898
                puzzle = "H98B1%8*1e89@5?987A67@62Aq@79A21,95@2!1$6g69Bz"
            Case 1899
                puzzle = "H7giB945sl8@89@i*pB5g15B2$l1@?@yu5h2B7!13"
            ' Remainder 449 under a0574 = 8 selects this entry, for example i = 449 or i = 1199.
            Case 1900
                puzzle = "J985B49s2he97Am!86AwA<A1e986A3!8q917wB8u@"
            Case 1901
                puzzle = "I32A98@59@1x@4f3k@2&5!3!4#9e89@87&91@8i@32@97A8*"
            Case 1902
                puzzle = "HjA85@i2@97A6p@3g5!6g9f9*3!1*85@798An@162@89Aj"
            Case 1903
                puzzle = "I98@13A<@j!3%2!2%nvr5A7q896!5$4#9*<3@51A61@1*"
            Case 1904
                puzzle = "I97@?!6kpyf9f1e69@v@52*958@89@2$9$8g16z?5*3<@4!"
            Case 1905
                puzzle = "H13@79A7g98xA<5@89@61A9*68Ap@87@<7A593f51A51@32"
            Case 1906
                puzzle = "I67A86@o,57!5*<r@jB3!hB95@3<e1#ijr5@pA1%"
            Case 1907
                puzzle = "K5g1#6sh94e81#58D<E86D8*hg5i68,*1$95A"
            Case 1908
                puzzle = "I8*95B4g789&83B7f967,58A79<83%32B1#i8*15B9!2&"
            Case 1909
                puzzle = "H1%1#2$458o7p@3g697@6f8*5!1#5f62@91*21@67,958!8&9fw"
            ' a0574 = 8 with i = 459 gives 1910, and i = 1209 gives the same entry.
            Case 1910
                puzzle = "J9*q!817l49$9*<C2e<C9fvC7g2!t7xkg69f81@"
            Case 1911
                puzzle = "J13mAtv796e13B21@51@15A?@?@61B7g94tm15Ai85@"
            Case 1912
                puzzle = "I2%2hA9f153#97B4!5689p7A897521&84B9e9h&<A59f4&"
            Case 1913
                puzzle = "H59@95Ah65793B97@<B1#4!1*pB21@pB69j513A51@21"
            Case 1914
                puzzle = "Ii@71$7589213%9f73C2!<C8&14C9e1%98157l$5<@4#"
            Case 1915
                puzzle = "K5!1%?69517f3<@oC983C769C79@98*l84953!3g97A"
            Case 1916
                puzzle = "J96@98@y1586g89@<7@97A13AnA14@892@5!9563h2@86@59@"
            Case 1917
                puzzle = "Jv&<@215864*21@957@13A98A51A51@879@9e56n713@1%498@"
            Case 1918
                puzzle = "J89@9!i6sz#p@<B85@14A79@pB78@6gs86i2e21@l@"
            Case 1919
                puzzle = "I8g<B1*917f<B2gu<854A,5798&87B1#963f15B1#4$"
            ' a0574 = 8 reaches this entry for i = 469 or i = 1219. i = -469 gives 982 instead, an
            ' entry in the window of a0574 = 6.
            Case 1920
                puzzle = "I9f89A21$?Ahl57uB1$1*9f74B76n1u4A1#689A6g1&"
            Case 1921
                puzzle = "J98#1gl59173f59A97C856C879C85A3#86974k!6g985@"
            Case 1922
                puzzle = "I3!73A79&<A573oh6B7f9*5!86B9m65h3A1gu8A2%2%"
            Case 1923
                puzzle = "H21@21A4562i3Atg21@lB2!14B95@2!164A8?4957A61@79"
            Case 1924
                puzzle = "K8g7g,67589!<$16D97E68D1e69*u4l17f1e89A"
            Case 1925
                puzzle = "Hp%15A14nsC9&j1@n@98$213@49@r!98C6581,A7g6<"
            Case 1926
                puzzle = "J7g95@6if69@89B13@s9v6#1698?4@58Bm@5!5789@7#98@"
            Case 1927
                puzzle = "K9f1*2175z3g86g67D13E69D5g58g4<8s9e1#wA"
            Case 1928
                puzzle = "J91#86@lp79%98Aj@87A<A13A59@vA1&86j173@9$<4@"
            Case 1929
                puzzle = "I5!<B9p745f1*3#7gr1@13A82@l!3!1#1$5p7x2B2$8%"
            ' a0574 = 8 with i = 479 gives 1930. If a0574 is outside 3 to 8, i = 1930 selects it
            ' directly.
            Case 1930
                puzzle = "J94f8g816o53%98A97@?A86A79A<@95A9&8x3<5g9e<4@"
            Case 1931
                puzzle = "J1$97@76w153f9f7g<A14oC5678A9*1f5g7<569t@3!56@"
            Case 1932
                puzzle = "I89e96Aki87@89@x5@21B8g97B<@589@z@6n973A4!89#"
            Case 1933
                puzzle = "I6f<5A9m,8A216@7gjB1$17B3f78@<4A53<76Ap%1#"
            Case 1934
                puzzle = "H1#982Aoy516A79A97@68A1#81A?@94A98Au56872A89*53"
            Case 1935
                puzzle = "I59@68As!93f3!2f1$<$984Av#96f9f9f9*59f967A62@1#"
            Case 1936
                puzzle = "H89@?A68754i3A89@58@65@86A89@97@p@95Ao8176,A93@w"
            Case 1937
                puzzle = "Hl@982@<@769A79Aw@581#8g7f5,1@94A97A986@32@p4@61"
            Case 1938
                puzzle = "Jo87Aw15983&98B21@p@vA95@l@14B4!m96,58A7982@"
            Case 1939
                puzzle = "H<gvA,56<87B3#69A2157C1789A1#xB6<9,75A1#o8"
            ' Remainder 489 under a0574 = 8 selects this entry, for example i = 489 or i = 1239.
            Case 1940
                puzzle = "I21@14A13@kA72@89@?51*7g1eu6n@95@78Aw@91A61@2$"
            Case 1941
                puzzle = "H13A72@51A86Av@97@lpg9*1*s2h@95@hA82Av@51A53"
            Case 1942
                puzzle = "I5g<B9*583g97B2%7l8954A896721%rB5$1u#86B8%9*"
            Case 1943
                puzzle = "J69Cim453f98@591#2$58E7g9fy89@2!i68y32C98@"
            Case 1944
                puzzle = "H89@14Ax95?81A21@97@m@sA98@15@13@<A,78o51A96@w"
            Case 1945
                puzzle = "Hv@91A3khxB79@21B2$7g7g51B98@59Bt5m69A97@87"
            Case 1946
                puzzle = "H3!9f2!1643o75@4!173@152A5guAl1@q!98@3o8714&9f2!15"
            Case 1947
                puzzle = "H71@<A9tk67A59f32@76B6*98B98@7!<3A96yt2A21@54"
            Case 1948
                puzzle = "H9f1e1e6793j81@93@?B794E821Bp@v@85vr2g9!5!,"
            Case 1949
                puzzle = "I68A97@79@96f21@978@6e1#3#1$2f15@865@7!621@<@89A3e"
            ' a0574 = 8 with i = 499 gives 1950. i = -499 gives 952 instead.
            Case 1950
                puzzle = "H821@17g9756<3f2!1#l@89@vA57@98@7g2!5#86752i$4p@l1"
            Case 1951
                puzzle = "HjB5g<At7@51@17@67p#1e8gl749@89@96@168A2!?B96"
            Case 1952
                puzzle = "J9*21@l81,9@1e2!68@49@32!2h@15@1$9f79@7l4985@2%97@"
            Case 1953
                puzzle = "J89@98@j8517$13@?A2!13E2%a08553@7fux782@13@97@"
            Case 1954
                puzzle = "I59@97@r7o54f1g5!97B97E<B7g4$8g9hq674@79@8g"
            Case 1955
                puzzle = "H49A78@p@894@2%7gp@79f96*96#987@5$8&97@8u@l@21A58"
            Case 1956
                puzzle = "H1e9*4!u861754@7gz9@2!2$3!1&4#82@ze97@h67q2g4#1#68"
            Case 1957
                puzzle = "H14B9&m3Ap@21@<@8&hr#9815*71@95@98@85A71#93B51"
            Case 1958
                puzzle = "H9#8!1g8965?y@89@<B784E7?B21@13@87u621e6!7f21"
            Case 1959
                puzzle = "I79@jA16ku@9fi67@15B8g?Bt@451#j@943<5A?@1&"
            ' a0574 = 8 reaches this entry when i Mod 750 = 509, for example i = 509 or i = 1259.
            Case 1960
                puzzle = "I51@?A62%h#1$1$1$52!216A79&57g2!8g2f14#894A81@7e"
            Case 1961
                puzzle = "HqA21@14@917A215f21@821@8&93@154@8*7496A958@p@69A52"
            Case 1962
                puzzle = "IkAq@13@86g89@974@6f1#9f9*5f59@592@1&967@n@13A4#"
            Case 1963
                puzzle = "H87@98A594t761A51@92A1%15A1$?A13@97A45971683A59@78"
            Case 1964
                puzzle = "H1$9&9frj8517@79@14@j83!3#4!8o57@58@78@i75z6#3#7g71"
            Case 1965
                puzzle = "H6<@89@57ho6%7g9$3!867@84Az@97f1e2%8gt7ik6@u@3k"
            Case 1966
                puzzle = "H2$8a0855679qn@59A59@<@vAz@,@79A68@8?91574A17#p"
            Case 1967
                puzzle = "I68Aw@79A91@l@97@8g6z1g9578#58@u@62@,A83@21A9&"
            Case 1968
                puzzle = "H94f21A814rk7B6fuAv32C89yA5g21Bl845917A7f6p"
            Case 1969
                puzzle = "I89@94@978%87@8&3#68@5g,1&821$13@7g1&87@1$97n@v@9e"
            ' a0574 = 8 with i = 519 gives 1970. No negative i can select this entry.
            Case 1970
                puzzle = "H98A51@vA13AoA?A89174&86q21A97A21A97A89@59A?"
            Case 1971
                puzzle = "H16@95Az16795Bp@61B8&9$1e98Bp@32B4s96nAi@u"
            Case 1972
                puzzle = "H79@61A568ujB21@69@vA9*98A97@13@15Bo758xA89@21"
            Case 1973
                puzzle = "I13@?A21@65f3g3!6g1y5689A597l1f9*9*2g786@14Ap@5f"
            Case 1974
                puzzle = "H21@2h@16@154ApA61@4k!1$2f1,2@<A13A579@96@796@59"
            Case 1975
                puzzle = "I89Aj@h9e6!2$81,@wA98AvA13@582g7!9*hq@86A1$"
            Case 1976
                puzzle = "I<A69@91@217@75g13@1#3!7g5$8&98@8g?4@9z@68@86A1#"
            Case 1977
                puzzle = "H62B3!9*2!w@p4m8A89@pA97@15Ahul@8%1*2!95B96"
            Case 1978
                puzzle = "I68@98@859!62!9*5g96@8g756As!97@1#3#3#p#uv@49@5!"
            Case 1979
                puzzle = "H51@789!95621784A96F86E98F98Ah94576#p72@89"
            ' Remainder 529 under a0574 = 8 selects this entry, for example i = 529 or i = 1279.
            ' If a0574 is outside 3 to 8, i = 1980 reaches it directly.
            Case 1980
                puzzle = "I89@21@u5n14*1#5!59B89E97B2%1%9*4u65178@17@2f"
            Case 1981
                puzzle = "J81@51@952!8g7u4516#98ApA21A2!16zs9#4*91,@j@w@"
            Case 1982
                puzzle = "I9!21Arm8ve1%2!21A6451C8569A6g6g9f95txmA1g8*"
            Case 1983
                puzzle = "J8&98@3i7z2&1#9*98Aq14C1z2A9f3#9*7n1r49@9&69@"
            Case 1984
                puzzle = "H8u@97f6hk74g7g3!j@89@86A68@98@2%7f5g6759w1f321@8r"
            Case 1985
                puzzle = "N51A8&98$9lz7A5!89E7!98Ai758&98&61A79D"
            Case 1986
                puzzle = "I76g16@321*51@15Bp@x85i#96873j@79B59@3g5h2@8*<*"
            Case 1987
                puzzle = "J9*21@?561zg4#1#68B9*9*9*?B8&3g9f491568s@8#57@"
            Case 1988
                puzzle = "J21@21@v5@8&79A51@8&h96Ai8&59@86A9*13@9y@32@79@"
            Case 1989
                puzzle = "H3g<Bh5?679@51@i8B9<C783B<5@96@3i854mB7gi"
            ' a0574 = 8 with i = 539 gives 1990. i = -539 gives 912 instead.
            Case 1990
                puzzle = "H1&98Bo5x817@89@9nA789E9nA7u@98@516n,9B1*95"
            Case 1991
                puzzle = "I5!iB2$s8g94B1$76<593A93h76e93B4!5i#92B7!8*"
            Case 1992
                puzzle = "H6f621A96174n5@93A98A697E598A89A13@9578<43A96*<"
            Case 1993
                puzzle = "H<B3g2$5!98@y93<A79@vA<@sA6879k@2e9f4#uB61"
            Case 1994
                puzzle = "Im!86A79k13@95@921@89B2!71B89@869@52@678914A4g83g"
            Case 1995
                puzzle = "H6g7<A8649m3A<A89@pA1#zA79@<AlA7k9143Ap&75"
            Case 1996
                puzzle = "H21@498@4g3k61@w1@w@78@21A21@15@86@459@7594f?@q1@71"
            Case 1997
                puzzle = "HhB9*213@<6@5!4r@9*3!7g8&9#p@?!21@i2@14#?B81"
            Case 1998
                puzzle = "J59@2!kt916%p@69B69@wAv@pB89@3#l78459$<@89@"
            Case 1999
                puzzle = "H13A13@5!p54A9p#85@61A2!87Aq@6f9j1A598$97@wA69"
            ' a0574 = 8 reaches this entry for i = 549, 1299 or 2049, all with remainder 549.
            Case 2000
                puzzle = "J8uBm61z9$13A63#zA97A97A2!k1A8*14q7l9Bi3@"
            Case 2001
                puzzle = "J3!678A64321*91f15A759@iAk@985A4!r!517o8Ak!74@"
            Case 2002
                puzzle = "IvA<@63@m1@<$69@1#6!3!3e1$?@7e514@798@78@13A2&"
            Case 2003
                puzzle = "H79B4!86A859@16@97@1792$9f3#p7j@z@96@789A3!?B82"
            Case 2004
                puzzle = "I<A21@51@h2@8%145@1#9#7g3%5$13@92f13@x1@,@13A2g"
            Case 2005
                puzzle = "I97@69A5t<6A617#1$98B8g87B4f2$8692Aot75A17@8*"
            Case 2006
                puzzle = "H69E95f98Cku61B9&9$5g68B179,2C7f698E79"
            Case 2007
                puzzle = "J89*2!t67145#51A97@13A86A79At@96A9&5683o1*1e217@"
            Case 2008
                puzzle = "J7g98@849e86@79B21@h7l9%m59t4@16B57@8ei78@5!21@"
            Case 2009
                puzzle = "I7f69B1&879!13B2%qw168A821u4&16B7gu8*93B6g8&"
            ' a0574 = 8 with i = 559 gives 2010, and i = 1309 gives the same entry.
            Case 2010
                puzzle = "J82@13@871643#97@98A89A92A61ApAv@4#5<6,7@<@<@"
            Case 2011
                puzzle = "I69A89@15An@97@v@6f15l$8754g49@21@15@65Au@84A4$"
            Case 2012
                puzzle = "Hr1@85g54?761f1$1#,@21@59A86@17@8*4!6g79t4<&951@j1"
            Case 2013
                puzzle = "H98@<Aim45rA69@15@91A9f97A72@h@15A?8159yA93@j"
            Case 2014
                puzzle = "H89@79A7zorB63@79B1#9f4#78B13@97B4?6517Aw@21"
            Case 2015
                puzzle = "I21@62!7qo84&9f14C1g71C7g21C3!7g96873<%789@2$"
            Case 2016
                puzzle = "I<@86Av@97A97@v@17t#8g2$91452@67@?A89@69Al@1#"
            Case 2017
                puzzle = "H98!32A798q6C4#597@l@86g132@17@v$iC54?79A9f785"
            Case 2018
                puzzle = "H59A95@j@5h#1#2!21@52!67A1$983@8*3!1#9t7@98@87A69"
            Case 2019
                puzzle = "H3#<B168,972@14@869A9<E3<A621@86@91t7452B6g96"
            ' Remainder 569 under a0574 = 8 selects this entry, for example i = 569 or i = 1319. i
            ' = -569 gives 882 instead.
            Case 2020
                puzzle = "Jh@9*tov5&79@?A2&97E2!<A15@4!75vu2f98@17@"
            Case 2021
                puzzle = "J1#13B3&52!i58s4#3!<E7g8g74596<$98*14B9fw@"
            Case 2022
                puzzle = "H7g89B178x?9A7g<8B79E51Byg32Ao817q6B3#97"
            Case 2023
                puzzle = "H759@98@8so15%3!1e6g649@14A96@uf8&9f7g67zk13@21@1s"
            Case 2024
                puzzle = "I987!w@6984m5@14@<@84B1e97Bp@p@15@h594l@4#5tg"
            Case 2025
                puzzle = "JopA95hm6%79B51@15@<A69@?@32B1$1,7n95Ao86@"
            Case 2026
                puzzle = "Jj@97@73j165@8!1q@13B1ejB79@59f93@u64578@16@13@"
            Case 2027
                puzzle = "H97E58g15Cs8964B3%8g3!95B4p5mC4f521E13"
            Case 2028
                puzzle = "I<@98A7r<4@8#9n7@78B2f93B69@986!97@6z3kA51@4!"
            Case 2029
                puzzle = "H?@m1@1&5897A821@l@21A9f95A95@51@y6A789e89@968@43"
            ' a0574 = 8 with i = 579 gives 2030. If a0574 is outside 3 to 8, i = 2030 selects it
            ' directly.
            Case 2030
                puzzle = "I83g97A9m681@p@974@16B5!wB97@3<@82@7914?A4#93&"
            Case 2031
                puzzle = "J<e87@8s9w&<@897@?A89AwA68@698@1#178x53@4!698@"
            Case 2032
                puzzle = "K8g3!1759z6$u8@61B981E9nB69@49f4so16e2!98A"
            Case 2033
                puzzle = "I87@zAw@?A61@<@4q2!9f1eq7<@13@jA95@97A71@8e"
            Case 2034
                puzzle = "Ht9@21$y6u15#1%1$61@32@14A21@z@6g1$2%v63k7g159@i8"
            Case 2035
                puzzle = "I?A9f45<@6$2$3!u@1$j5A71#21@2%4g7g78@7<&16A3%"
            Case 2036
                puzzle = "J<93A58,721&13B79@43@98A21@72@17B3!2h79453Ap52@"
            Case 2037
                puzzle = "J97@95Ap@79@68@96@z?751&o716z3@r@75@71@13A87@98@"
            Case 2038
                puzzle = "I5g49A69*78A87495632B5!1$1#86Bk3h649A4&215A1*9e"
            Case 2039
                puzzle = "H14@21A3o61587A21@98A1$15A8$96A79@13A8um5vA71@?"
            ' a0574 = 8 reaches this entry when i Mod 750 = 589, for example i = 589 or i = 1339.
            Case 2040
                puzzle = "I87@96@8lg79@7!8!59@4#k1fi4#13@2$1f89@7g96z@68@8*"
            Case 2041
                puzzle = "H71B2$97Au8@21@14@6587g1#8g98m6@v@z@163A3&tB59"
            Case 2042
                puzzle = "Jv@78A82@1$,958l!<@7iAt1@3!956?h%78@<A61@j@"
            Case 2043
                puzzle = "H98@961f168y9?A97F<EmF<A95?6vf8?1@j"
            Case 2044
                puzzle = "H897@68g9t7214e1#2!68@13@<Av@97@9f1*9&y8u65!856@9<"
            Case 2045
                puzzle = "I4#97A61q894#9*4!9f7#lE1#2!5g9*7f97r5214A9f1$"
            Case 2046
                puzzle = "I86@?Au6872@8#i68@79B9*95Bw@4i#71@i8s6A78@9e"
            Case 2047
                puzzle = "I79@13Am89x@7g1e9*58B8g43B1f9!3g21@5p684Aw@9e"
            Case 2048
                puzzle = "H<A68@?@983@5g2&98@62!pg85*<6@9!8%79@789@58@89Aj"
            Case 2049
                puzzle = "J21C154l98$59@h69B13EwB8o7@7g6ynp5C98@"
            ' a0574 = 8 with i = 599 gives 2050. i = -599 gives 852 instead.
            Case 2050
                puzzle = "I51@14@51$9k!9&2$89@49fpA9f6<@6f5g9*9rf6p@79@9&"
            Case 2051
                puzzle = "H89$pA97j15rB9f<A9321C8m9A1#64Bj986s1A5!162"
            Case 2052
                puzzle = "H13@13A21@216A79A59@671#9f1#o13@jA21A579@wA<@21"
            Case 2053
                puzzle = "I4#213A5684uA132@8*oB5fwB7g13@j1A6<s4A84g9&"
            Case 2054
                puzzle = "H97B5!89A894@51@14@1,2*2!3#t569@49@98@p6A1#16B78"
            Case 2055
                puzzle = "J6pB6z?59!78A98$97A86A68A1%895A7f9s15j6B213@"
            Case 2056
                puzzle = "J49@v@987@9%jA32@1#9783A,8g<@51A6!91@715@87@93@"
            Case 2057
                puzzle = "H59B2e9n@968@uf75@9*1$3!5f2!86@1$k7@152@if,B<"
            Case 2058
                puzzle = "I?@68@691f97e2!9f<@3#695A69f79@9*6g3!84g7<3@58@3%"
            Case 2059
                puzzle = "H89B3!97A1x@p@98@9y1f6!7f495<@13@92@152A5glB78"
            ' Remainder 609 under a0574 = 8 selects this entry, for example i = 609 or i = 1359.
            Case 2060
                puzzle = "H75g95A893<x7B6f89Au67C<49A9f43B79h54rA2$859"
            Case 2061
                puzzle = "H4#9*6g832159y@13@vC798C498C13@79@j59813&1$7g78"
            Case 2062
                puzzle = "Jng2!4k6781$79A68@94A97A<Aw@79A3!z179k&8&984@"
            Case 2063
                puzzle = "J92@87@x175?@9*917@?B1$<B62@if89@s85<4@15@89@"
            Case 2064
                puzzle = "I98@89*714t95&9&13C7f98C9*68C3!9e87i562$983@8*"
            Case 2065
                puzzle = "J8g2hAhl3%u*14A<3@78A14@967A9&57g896753A71#h@"
            Case 2066
                puzzle = "I14@79A8<9,@2%1e1&32B8*13B7g9e8g68@689753A79@1e"
            Case 2067
                puzzle = "H98$,A769<3C1e2h@86@98*7w@62@97f97C4sh2A5!896"
            Case 2068
                puzzle = "L<A8164q7g9687@95B56E98B<@983*715649nA<B"
            Case 2069
                puzzle = "H97A13@716zoAsk6i@68A8*95A14@,175lAl91s4@92A51"
            ' a0574 = 8 with i = 619 gives 2070. No negative i reaches this entry.
            Case 2070
                puzzle = "H86@897@917856wA96@98@jA8!86A13@98@14A17x?59@521@97"
            Case 2071
                puzzle = "J89$9f8x7215g98A86A59@pA15@jA97A8*m65v3f1$984@"
            Case 2072
                puzzle = "H84@13A98@u8A<A49@5tg9*9*1752@86A97A976@57A98@69"
            Case 2073
                puzzle = "H3#2!3!h95sj@15@q@7g5984*86o*89@v@16@s584o!1$9#<"
            Case 2074
                puzzle = "I93@97@97hx2$8e1$91A2%98A5!tA8g8g7g689713k@78@1$"
            Case 2075
                puzzle = "H9f<B3k7xi@97@1xB?4C?1B?1@15@8l754pB9$w"
            Case 2076
                puzzle = "J52@13@581u2%51@1r@98A79A21A75@984@3!y3kh@l@13@"
            Case 2077
                puzzle = "H95B2!895A89@<@96@9&6q1#5j3!71@89@95@97A83g,B96"
            Case 2078
                puzzle = "H1#1%2!586yo3@3!143@879A8g79A845@57g95@j95871&3!8g78"
            Case 2079
                puzzle = "H79B8g152@7z@2!896@9*9e5!6!6g97@uf13@x8@m!98B?"
            ' a0574 = 8 reaches this entry for i = 629 or i = 1379. If a0574 is outside 3 to 8, i
            ' = 2080 reaches it directly.
            Case 2080
                puzzle = "J4968A32h765g16B97@i@86A87@97@97B2f6321y89A13k@"
            Case 2081
                puzzle = "I59@97e4hs59#1#68C3!92C2$wC9f5!7h59j$957@1&"
            Case 2082
                puzzle = "I9*vA876q21g9&6f?A9765C7<4A1e5!1#o84q61A4#1#"
            Case 2083
                puzzle = "Ip@59@94np6*5!1#79BxE95B8g7g8g68k1u7@51@1#"
            Case 2084
                puzzle = "H72@89A913m45B71@93@21A2!93A68@81@15B586s94A98@51"
            Case 2085
                puzzle = "Kn9Ai7x85$w1Aj@32A3!87A14@91Aofr2iy5Au8A"
            Case 2086
                puzzle = "K3!7g814k79$769@96C798C<6C62@72!i6s84#3f89A"
            Case 2087
                puzzle = "H<@1q%v7?598A97F97E86F21A789p52&9758@49"
            Case 2088
                puzzle = "H7f6g2!8<s695@65!z@85A13%698A<@2*,5@7q8v6g8*9!y"
            Case 2089
                puzzle = "H97B6g58o6p7A1798B,@13A13@vB5h2A4r5791f21Bw"
            ' a0574 = 8 with i = 639 gives 2090. i = -639 gives 812 instead.
            Case 2090
                puzzle = "H<7@v$k89v6*4!7g89@p@84A93@97@2%1#5g681s59%163@<8"
            Case 2091
                puzzle = "J7pCi8y6ejA87g1#974C15g6g984A9*7921568C214@"
            Case 2092
                puzzle = "H1e143Atk1749@93A78@21A1#86A79@97Ak@74l81uA<&87"
            Case 2093
                puzzle = "I79@89A1um8@1%3<4@86B1$kB72@s9f51@n5976A89@6#"
            Case 2094
                puzzle = "H1g1#7gm9px5@68@p@3#6<4e1598*97@<@32@9y56h$6f7g51"
            Case 2095
                puzzle = "H97f21Au71wC2$894@89@p#163@58@o!64Cz9765A5g987"
            Case 2096
                puzzle = "I15@93@q9j61*2$1#21A9$96A9&95A3*2!7g981s4k@?@3!"
            Case 2097
                puzzle = "I3<@3!mqx1f15#13B86@86A98@?B4!79e75932h%69@14*"
            ' a0574 = 8 with i = 647 gives 2098, and i = 1397 gives the same entry.
            Case 2098
                puzzle = "IwA59@8i,2e8$7<3@97B6gpB14@968#9*45891s@<A2%"
            ' a0574 = 8 reaches this entry when i Mod 750 = 648.
            Case 2099
                puzzle = "I1$87A<*21A7ulz1B5*9$9*79Bz61skA9f968A7g5!"
            ' Remainder 649 under a0574 = 8 selects this entry, for example i = 649 or i = 1399. i
            ' = -649 gives 802 instead.
            Case 2100
                puzzle = "H9f9$2$7o85,1@9&15D86E<D1#u@,k617g1#3!68"
            Case 2101
                puzzle = "H98@pA79@98A67z<53@621@1#13@892@216857uA79@98A96@64"
            Case 2102
                puzzle = "K78B5n1769%84g9785B<E76Bh7g72!l981543B62A"
            Case 2103
                puzzle = "Iz2!71@7915,2@96@<@16B5!32B13@59@93@9174586@6fh6g"
            Case 2104
                puzzle = "I32@86@,1@75@1#2!p@7r589%7683o4@9f1*h@<@587@53@9*"
            Case 2105
                puzzle = "Io8@<@s9f3%16@957@jA14A89A89@789@6f3!8972@15@58g"
            Case 2106
                puzzle = "H4!1#2%3n75916@4g98D86EhD7gp@5n76i%9!3!89"
            Case 2107
                puzzle = "J7f97@r81754g1#5g95A5#98A1#78A1$1$5gq149n7@2e84@"
            Case 2108
                puzzle = "Iv$<@x2!k@97B87@3h796e49r571@21B97@8&78u@2!96%"
            Case 2109
                puzzle = "H3!49B<4q769A1#9nB17E59B43!51Ait6y2B9f51"
            ' a0574 = 8 with i = 659 gives 2110. If a0574 is outside 3 to 8, i = 2110 selects it
            ' directly.
            Case 2110
                puzzle = "I<@98@967@86@8$2!32@2hu5%hu7w@3g7#93@57@7v@79@8*"
            Case 2111
                puzzle = "Ju8B84k9r!51A13#92A59A58A1e579A7g1q8oyB215@"
            Case 2112
                puzzle = "I14@21@8915732&9*3!97B79E96B3!4#8&17z3k9@21@3g"
            Case 2113
                puzzle = "I8g87Aj$79Ai753j8B1#1$3!89B<765t4A1$k3A3#1g"
            Case 2114
                puzzle = "I5gpA9s8645#1#1e7!8&32E2!3!2!4*2%49q8162A1&2%"
            Case 2115
                puzzle = "I32@v@65h432*9f6fp@9$97C1$98@1#2%7gn15r94@96@2!"
            Case 2116
                puzzle = "J986C749h2&86A94f7g956Csg6#<4A9!5167498C9h@"
            Case 2117
                puzzle = "J89@17@568@8g21A<@5g6?4A789$68@89A9*96@x7@73@21@"
            Case 2118
                puzzle = "I79@95Axt79@9f8*2!79B7g86B1e2$4!32@1t5jA51@1&"
            Case 2119
                puzzle = "Jw@98@68s15g97@89A5g21E4g79A96@1$758<93@97@15@"
            ' a0574 = 8 reaches this entry when i Mod 750 = 669, for example i = 669 or i = 1419.
            Case 2120
                puzzle = "H98@<A84i753A9s@1g81B9e75B8*97@k4A6153m9Ap@56"
            Case 2121
                puzzle = "H84@<A91yq8Bj@21B1e9$5f21B<@kB9658174A79@96"
            Case 2122
                puzzle = "K9e9f9l53h*79f?D98EpD1e15#58y<9$9*?A"
            Case 2123
                puzzle = "H89B5g67A987@16@71@6q2!4*9&1t62@81@62@7wA7g95B95"
            Case 2124
                puzzle = "H86B8g9f2&78@73h52A16@vAz@96Au8674@7g9f3#<B51"
            Case 2125
                puzzle = "K7%3#4569m1f<9@94@?B6g51B75@w@95f49qh2&2&<A"
            Case 2126
                puzzle = "H4#97Bh64975@3<@869@71A8*89As@749@895@67qj1B1#?"
            Case 2127
                puzzle = "H2!3g6g,816752@3g897@4kA1#17A794@59f93@9652h4*7g7g21"
            Case 2128
                puzzle = "Hi#89A58<97,B8&<A97tC6v5A7g97B8,65<9A1e3<"
            Case 2129
                puzzle = "H32@78Ai?x8A6p@p@14A1#?A86@z@145A4p59mA<@z"
            ' a0574 = 8 with i = 679 gives 2130. i = -679 gives 772 instead.
            Case 2130
                puzzle = "J98@21@67?81%15@89AvA71A21AwA43@3!u21645@98@89@"
            Case 2131
                puzzle = "H89@pA7&9k8Az7@p@57A4#87Ap@62@5<A876g94A95@51"
            Case 2132
                puzzle = "H9&1e7g8m,695@5g983@i8A1$pAx1@72!14@684u52*8%8*89"
            Case 2133
                puzzle = "J1$94@832!86@98B21@i6n3%8971x5@96B13@7f,81@5g<@"
            Case 2134
                puzzle = "H9&5g9*87216459@9f3m@1e2!8&9f4#p@14$96@13m984e2%5*?"
            Case 2135
                puzzle = "H2!<3A1z?957@59Ap@67@32Ap@78@<Am@u752168A97$97"
            Case 2136
                puzzle = "H98B4#79A974@<@61@ls!3!1#953j@51@98@1wA5!?B95"
            Case 2137
                puzzle = "J79@21@t5964*68@7u@<A13A96A13@791@6#2hs95@45@98@"
            Case 2138
                puzzle = "H6<@51@y16893e7g8g6g986@<Aj@s!2%5!9f1s94n6@69@152"
            Case 2139
                puzzle = "I89@98%r71459#1%59C9f89C7f86C7f9*75ux1f9<@9e"
            ' Remainder 689 under a0574 = 8 selects this entry, for example i = 689 or i = 1439.
            Case 2140
                puzzle = "IpA21@9ze9e7!9k1@97A96A68A89@?1e7f9eo75@78A9$"
            Case 2141
                puzzle = "H9evB7h?94@849@721@96A5g98A?@7p@172@6215t7B3!13"
            Case 2142
                puzzle = "I86@h#<845rg3*21C9*lC8*13C1*7!857ox$9h@8g"
            Case 2143
                puzzle = "I89@95Al!84g1e9f7f87g678Atg91f7g8g9&96!<6A13@3#"
            Case 2144
                puzzle = "H97@79A51@86Bj@89@?675z!1459m63@97@21B81@79A95@51"
            Case 2145
                puzzle = "K982A9x8713e8<A59A16$1f1$821AtA69f69k4s1Ai2A"
            Case 2146
                puzzle = "H21A98@13@983A869%14@z7@7g15@p6@3g5?4A621@98@jA57"
            Case 2147
                puzzle = "I<@98@j6i87$1#9*98B76E68B9f2!2!3o8x15@96@8g"
            Case 2148
                puzzle = "I5$95Bo7615$8&9f3!9z@76A97@89!8$1#2$7169q8B8*1*"
            Case 2149
                puzzle = "H3!4!9f?794h6@79@rB821E1uB<@j@7j1685g9*4!13"
            ' a0574 = 8 with i = 699 gives 2150. The lowest negative i, -699, gives 752 instead.
            Case 2150
                puzzle = "I8rg51@74h?5@p@17@<B6fjB97@<@<@8917654@9e692f"
            Case 2151
                puzzle = "J49*89@2h695*j@974@17A89A97Aj@5v@7g8u21x@7!879@"
            Case 2152
                puzzle = "I?@97A69@15A98@89@1$9164fs65g69@<@98A51@83A43@5!"
            Case 2153
                puzzle = "I59@95A97@69*8%4!8g6nu74A675491f9f1#2!5<@73As@9&"
            Case 2154
                puzzle = "J69nA2h7u5&13B97@89@?A?@<@96B4!8491r72A8s9@"
            Case 2155
                puzzle = "H97A32@78@513A632!49@w1@1*95@<6@8!8917A976@59@21A97"
            Case 2156
                puzzle = "H89A79@6m5913Ah9752@97B4!13B13@y9?8A568<73@69A61"
            Case 2157
                puzzle = "J4g85@hm569@2!8gj@98@98!769@51@9*8g78@2168,9@4e51@"
            Case 2158
                puzzle = "H21A93@8u@86A7f972@1#8&7g3%9*98@91*95A84@789@52A17"
            Case 2159
                puzzle = "I21@?@6958p4*9f9*<BvEkB1#7#8!5h64u2@96@1%"
            ' a0574 = 8 reaches this entry for i = 709 or i = 1459. If a0574 is outside 3 to 8, i
            ' = 2160 reaches it directly.
            Case 2160
                puzzle = "Hw@89A?@786A95A7g86y915#7<96te97AwA4m@98Ai@y"
            Case 2161
                puzzle = "J849B697k84!78A98e9*214C14$9*216A8&zu7152B789@"
            Case 2162
                puzzle = "H8g598A68514m9@79A98A7uE172A98A13@76h?59Aw!96"
            Case 2163
                puzzle = "Iv@59@852g<@7g7fw@2%673g987$95@8&1#79@7g,<@16@1&"
            Case 2164
                puzzle = "H9e7g5g69h54m@75gu@21An!w1A43@3#5p@54p6mf9f3g69"
            Case 2165
                puzzle = "I96@89Au7568@1%8g7g86B6f71B1$9*9fr@895762A57@9e"
            Case 2166
                puzzle = "J78@21@216784$97@<A7!?E1#wA98@6!n7x95@17@78@"
            Case 2167
                puzzle = "H98E51$21Ci3n5B4!7g9*64B86y95C2f984E79"
            Case 2168
                puzzle = "J98@pA87@9*z597<$14@958A769@7g5t16j*79@81A96@95@"
            Case 2169
                puzzle = "IvAp@59A15@<@98@1#i67eu54f21@79@14@?Ao@16A3e"
            ' a0574 = 8 with i = 719 gives 2170. i = -719 gives 732 instead, an entry in the
            ' window of a0574 = 5.
            Case 2170
                puzzle = "J5!13*179z32e2!89D9s6C5?1D6#9*85yi6#98*68@"
            Case 2171
                puzzle = "I4#987A7g765g16B8*t56j9Au1z6#95B1$893*?A21&4#"
            Case 2172
                puzzle = "H2$91B69y3215@<@321A1wE9xA216@98@3o87v5B9f21"
            Case 2173
                puzzle = "I97@13@4p@w@2!4&14@y2159$7895j6@9*1%79@69@986@n@2%"
            Case 2174
                puzzle = "H98@a0849693n4B79@15B5!5g1f13Bu@21B5j6p7A<@98"
            Case 2175
                puzzle = "JkhA1649s8#21Bv@j@21Ap@13@59B7g17n9x5A1s2@"
            Case 2176
                puzzle = "I97A98@13Aw@v@15@1ejte3l1e21@68@13@?A51@17A2*"
            Case 2177
                puzzle = "Hp@89A1y69t2A95@96B7g5!8$98B72@69A91645?7A89@98"
            Case 2178
                puzzle = "J1e79@s49h6e1g3#82A3#32A3!98A9!8*8&87iq62@2$89@"
            Case 2179
                puzzle = "J49@97A13@2!14t7le59@913A6p@5g8<q74&?@a08472@l@"
            ' Remainder 729 under a0574 = 8 selects this entry, for example i = 729 or i = 1479.
            Case 2180
                puzzle = "H16@z9@4!<tA8<@k@wA1$79A94@<@l3As2!69@598@57"
            Case 2181
                puzzle = "J83g7gt9m14e15ApA98@98Aj@?A69A5!7r8i2%9*957@"
            Case 2182
                puzzle = "Ko1Azp759#<5A21@pA3%yA87@16A91#u851764A983A"
            Case 2183
                puzzle = "I51A68@145@4#8*7g2!98$873A21$95f9&9f9&?@987@84A5!"
            Case 2184
                puzzle = "H<g?Ap579n4B2fpA6f97A1#78A3#15Bh5xo7A1#152"
            Case 2185
                puzzle = "H98Av@51@<8@8*1$79@49e92!89e976@7e9fz@6p@59@21A97"
            Case 2186
                puzzle = "H59A89@97A97A85A86A67i2fl79tA15A79A89Aw@97A89"
            Case 2187
                puzzle = "H1g9e3!58679214@49@32C891C895C67@p@s96<4f5g9$21"
            Case 2188
                puzzle = "I9f986Ar17wAk3@9*98B5!61B3#86@8vA5o687A74e9%"
            Case 2189
                puzzle = "H7g7g9f85<79xA2$86C13E45C4!13A8?5697!5g1#95"
            ' a0574 = 8 with i = 739 gives 2190. i = -739 gives 712 instead.
            Case 2190
                puzzle = "I15A<@69A5!?A92@<uyC7p592@79A7!89A<@96A9f"
            Case 2191
                puzzle = "I821@21@715#8*16@893@32A89A97A57@589@6g1$6874@j@98!"
            Case 2192
                puzzle = "Jv$3!7893216e96A98Cq2C8<C89A1#5wi78$7gk1@"
            Case 2193
                puzzle = "H1#1g5gx<5978@w@21@9*8769%7156g61@u@13@658m,g8g1#86"
            Case 2194
                puzzle = "H16@21A?@1wA98Ah@x9f6g3!8649@95AjA214@51Ap@32"
            Case 2195
                puzzle = "Jq!9&<49r5fqA98A98@83Aq@pA79A6f9v5n7&5!917@"
            Case 2196
                puzzle = "H3#498A14s852Ap6@<@<A7!95A13@79@7oA6579t2A98&61"
            Case 2197
                puzzle = "H2!6f1e4t57i2A9#32CvE<C8g32A497t<e2%1%<"
            Case 2198
                puzzle = "H5g71Bp79xk@p@9<A217Eu1A821@w@93j8517B1&49"
            Case 2199
                puzzle = "H71Ap@8&6215A769e84@59A3!13Ao@2%<,A8<$69@92A21"
            ' This is the highest index in the catalogue and the last entry a0574 = 8 reaches,
            ' when i Mod 750 = 749, for example i = 749 or i = 1499. With i = 750 the index wraps
            ' to 1451.
            Case 2200
                puzzle = "J132B695y?!98A69#85A<A68A1#145A5!m9vr8B<5@"
        End Select

        ' This returns the assigned string, or Nothing if the remapped index matched no Case
        ' above.
        Return puzzle

    End Function

End Class

End Namespace
