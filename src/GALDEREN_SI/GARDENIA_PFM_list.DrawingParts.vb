' Writes fixed drawing-description text to a file that the caller has already opened under file
' number fp. Each routine emits one or more blocks, and every block follows the same layout. A
' block starts with a name ending in .PZK, then a line of two numbers, then L or P records, and it
' closes with "$E". PrintLine adds a newline after each string, so the file holds the lines in
' exactly the order the calls run. Nothing is computed: every coordinate is a literal.
Namespace GALDEREN_SI
Partial Module GARDENIA_PFM_list
    ''' <summary>
    ''' Writes one block. fp must refer to a file opened for output or append, or PrintLine fails.
    ''' </summary>
    Public Sub make_Kyoy_dt_pzk(ByVal fp As Integer)
        Dim buf As String

        buf = "RCF_HKY99.PZK"
        PrintLine(fp, buf)
        buf = "42 23"
        PrintLine(fp, buf)
        ' These four L records form a chain. The second starts where the first starts, at 1245
        ' 680, and each later one starts at the previous end point, such as 1220 780 and then 1210
        ' 770. Each L line holds four coordinates followed by "0 3".
        buf = "L 1245  680 1790  680 0 3"
        PrintLine(fp, buf)
        buf = "L 1245  680 1220  780 0 3"
        PrintLine(fp, buf)
        buf = "L 1220  780 1210  770 0 3"
        PrintLine(fp, buf)
        buf = "L 1210  770 1205  775 0 3"
        PrintLine(fp, buf)
        ' "$E" ends the block. Anything printed after it starts a new block with its own name
        ' line.
        buf = "$E"
        PrintLine(fp, buf)
    End Sub
    ''' <summary>
    ''' Writes a single block that mixes P records with a chained group of L records built the same
    ''' way as in make_Kyoy_dt_pzk.
    ''' </summary>
    Public Sub make_Genk_eg_pzk(ByVal fp As Integer)
        Dim buf As String

        buf = "GALDEREN_EGK00.PZK"
        PrintLine(fp, buf)
        buf = "42 26"
        PrintLine(fp, buf)
        ' A P record holds three points followed by "3". This one and the next form a mirrored
        ' pair: the first has its middle point 300 to the right, at 1475 1250. The second lists
        ' its points from bottom to top with its middle point 300 to the left, at 1625 1250.
        buf = "P 1175 1100 1475 1250 1175 1400 3"
        PrintLine(fp, buf)
        buf = "P 1925 1400 1625 1250 1925 1100 3"
        PrintLine(fp, buf)
        buf = "L 1045 1580 1840 1580 0 3"
        PrintLine(fp, buf)
        buf = "L 1045 1580  970 1880 0 3"
        PrintLine(fp, buf)
        buf = "L  970 1880  960 1870 0 3"
        PrintLine(fp, buf)
        buf = "L  960 1870  955 1875 0 3"
        PrintLine(fp, buf)
        buf = "P  775 1600 1075 1750  775 1900 3"
        PrintLine(fp, buf)
        buf = "P 1925 1900 1625 1750 1925 1600 3"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)
    End Sub
    Public Sub make_Genk_sg_pzk(ByVal fp As Integer)
    End Sub
    ''' <summary>
    ''' Writes five blocks one after another into the same file. Each block ends with "$E" before
    ''' the next name line.
    ''' </summary>
    Public Sub make_Genk_hg_pzk(ByVal fp As Integer)
        Dim buf As String

        buf = "GALDEREN_HGK01.PZK"
        PrintLine(fp, buf)
        buf = "42 20"
        PrintLine(fp, buf)
        buf = "P  975  300 1275  450  975  600 3"
        PrintLine(fp, buf)
        buf = "P 1325  600 1025  450 1325  300 3"
        PrintLine(fp, buf)
        buf = "P 1775  300 2075  450 1775  600 3"
        PrintLine(fp, buf)
        buf = "P 2125  600 1825  450 2125  300 3"
        PrintLine(fp, buf)
        buf = "P 2225  300 2525  450 2225  600 3"
        PrintLine(fp, buf)
        buf = "P 2575  600 2275  450 2575  300 3"
        PrintLine(fp, buf)
        buf = "P 1775  700 2075  850 1775 1000 3"
        PrintLine(fp, buf)
        buf = "P 2225 1000 1925  850 2225  700 3"
        PrintLine(fp, buf)
        buf = "P 1425 1100 1725 1250 1425 1400 3"
        PrintLine(fp, buf)
        buf = "P 1875 1400 1575 1250 1875 1100 3"
        PrintLine(fp, buf)
        buf = "L  445 1080 1900 1080 0 3"
        PrintLine(fp, buf)
        buf = "L  445 1080  370 1380 0 3"
        PrintLine(fp, buf)
        buf = "L  370 1380  360 1370 0 3"
        PrintLine(fp, buf)
        buf = "L  360 1370  355 1375 0 3"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)
        ' The second block starts straight after the first block's "$E", with no separator line.
        buf = "GALDEREN_HGK02.PZK"
        PrintLine(fp, buf)
        buf = "42 20"
        PrintLine(fp, buf)
        buf = "P 1275  500 1575  650 1275  800 3"
        PrintLine(fp, buf)
        buf = "P 1725  800 1425  650 1725  500 3"
        PrintLine(fp, buf)
        ' This vertical segment has a 25-unit tick at each end pointing right. The group at x 2000
        ' mirrors it, with ticks pointing left.
        buf = "L  850  500  850  800 0 3"
        PrintLine(fp, buf)
        buf = "L  850  500  875  500 0 3"
        PrintLine(fp, buf)
        buf = "L  850  800  875  800 0 3"
        PrintLine(fp, buf)
        buf = "L 2000  500 2000  800 0 3"
        PrintLine(fp, buf)
        buf = "L 2000  500 1975  500 0 3"
        PrintLine(fp, buf)
        buf = "L 2000  800 1975  800 0 3"
        PrintLine(fp, buf)
        buf = "P  825 1000 1125 1150  825 1300 3"
        PrintLine(fp, buf)
        buf = "P 1175 1300  875 1150 1175 1000 3"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)
        buf = "GALDEREN_HGK03.PZK"
        PrintLine(fp, buf)
        buf = "42 36"
        PrintLine(fp, buf)
        buf = "P 1075 1100 1375 1250 1075 1400 3"
        PrintLine(fp, buf)
        buf = "P 1525 1400 1225 1250 1525 1100 3"
        PrintLine(fp, buf)
        buf = "P  825 2600 1125 2750  825 2900 3"
        PrintLine(fp, buf)
        buf = "P 1275 2900  975 2750 1275 2600 3"
        PrintLine(fp, buf)
        buf = "P 1375 2600 1675 2750 1375 2900 3"
        PrintLine(fp, buf)
        buf = "P 1825 2900 1525 2750 1825 2600 3"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)
        buf = "GALDEREN_HGK05.PZK"
        PrintLine(fp, buf)
        buf = "42 18"
        PrintLine(fp, buf)
        buf = "P 1075  500 1375  650 1075  800 3"
        PrintLine(fp, buf)
        buf = "P 1525  800 1225  650 1525  500 3"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)
        ' The last block holds only one mirrored P pair.
        buf = "GALDEREN_HGK06.PZK"
        PrintLine(fp, buf)
        buf = "42 26"
        PrintLine(fp, buf)
        buf = "P 1075 1300 1375 1450 1075 1600 3"
        PrintLine(fp, buf)
        buf = "P 1625 1600 1325 1450 1625 1300 3"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)
    End Sub
End Module
End Namespace
