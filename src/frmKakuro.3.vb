Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' The Medium library, in the shape of a0216: the first Select turns the puzzle number i into
    ''' an index inside the band of the grid size a0574 (4x4 to 8x8), wrapping inside the band; the
    ''' second returns that layout, 81 plain digits row by row, 0 for a block cell.
    ''' </summary>
    Private Function a0219(ByVal i As Integer)
        Select Case a0574
            Case 4
                i = 0 + (i Mod 2) + 1
            Case 5
                i = 2 + (i Mod 2) + 1
            Case 6
                i = 4 + (i Mod 2) + 1
            Case 7
                i = 6 + (i Mod 2) + 1
            Case 8
                i = 8 + (i Mod 2) + 1
        End Select
        Select Case i
            Case 1
                Return "000000000004210000037890000061320000018600000000000000000000000000000000000000000"
            Case 2
                Return "000000000041200000019740000023680000006830000000000000000000000000000000000000000"
            Case 3
                Return "000000000058063000097134000006480000012853000079024000000000000000000000000000000"
            Case 4
                Return "000000000000036000036419000062354000025873000054000000000000000000000000000000000"
            Case 5
                Return "000000000000652700017924500074510000000785100028491700093240000000000000000000000"
            Case 6
                Return "000000000081420000024953100000319500024630000081597300000863900000000000000000000"
            Case 7
                Return "000000000021000860047904370069372180013657420052846930096401640075000750000000000"
            Case 8
                Return "000000000017074680093862170000186920006295400025938000078321690083650460000000000"
            Case 9
                Return "000000000000324800002489513009813025054278931041752698098095470075841360000236500"
            Case 10
                Return "000000000048042700039875426027983038006508569013690890095074619082149756000385084"
        End Select
    End Function

    ''' <summary>
    ''' The Hard library, in the shape of a0216: the first Select turns the puzzle number i into
    ''' an index inside the band of the grid size a0574 (5x5 to 8x8), wrapping inside the band; the
    ''' second returns that layout, 81 plain digits row by row, 0 for a block cell.
    ''' </summary>
    Private Function a0220(ByVal i As Integer)
        Select Case a0574
            Case 5
                i = 0 + (i Mod 2) + 1
            Case 6
                i = 2 + (i Mod 2) + 1
            Case 7
                i = 4 + (i Mod 2) + 1
            Case 8
                i = 6 + (i Mod 2) + 1
        End Select
        Select Case i
            Case 1
                Return "000000000009780000063570000041829000005236000002460000000000000000000000000000000"
            Case 2
                Return "000000000000230000076490000051864000002175000007900000000000000000000000000000000"
            Case 3
                Return "000000000035016900051987200006721000004653000037294600073509800000000000000000000"
            Case 4
                Return "000000000039002600051053900005647300054836000098405800076008400000000000000000000"
            Case 5
                Return "000000000000085910067542130096821500021000860009173420073649280082530000000000000"
            Case 6
                Return "000000000000079420086032680091723540078364950023615790062540160017490000000000000"
            Case 7
                Return "000000000053984600049731250018470531000196023019015200026108795007931862000753189"
            Case 8
                Return "000000000000002340029761853043985067058300034076000691061025176014572389002910000"
        End Select
    End Function

    ''' <summary>
    ''' The Very Hard library, in the shape of a0216: the first Select turns the puzzle number i into
    ''' an index inside the band of the grid size a0574 (6x6 to 8x8), wrapping inside the band; the
    ''' second returns that layout, 81 plain digits row by row, 0 for a block cell.
    ''' </summary>
    Private Function a0221(ByVal i As Integer)
        Select Case a0574
            Case 6
                i = 0 + (i Mod 2) + 1
            Case 7
                i = 2 + (i Mod 2) + 1
            Case 8
                i = 4 + (i Mod 2) + 1
        End Select
        Select Case i
            Case 1
                Return "000000000058009200039265400006370000000193000064851900051005200000000000000000000"
            Case 2
                Return "000000000000019000004731900026803200048068500089527000003600000000000000000000000"
            Case 3
                Return "000000000023000000087394000000786910031942680072453000000265480000000540000000000"
            Case 4
                Return "000000000003470940045982710061354000079538640000196230074815360093049700000000000"
            Case 5
                Return "000000000000008710045736289072941365000483600000694500073159846027315968002570000"
            Case 6
                Return "000000000017300913071296485058714000043578000000042658000063572028759136031500897"
        End Select
    End Function

End Class 'End of class statement for class frmKakuro
End Namespace 'End of namespace statement for namespace Kakuro
