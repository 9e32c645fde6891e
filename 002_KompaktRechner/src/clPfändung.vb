''' <summary>
''' Holds shared constant tables indexed by calendar year and by a column from 1 to 3, filled by
''' ParameterPfändung. That method must run before any table is read, because every entry starts as
''' Nothing. Each filled year has entries in SockelbetragPf, Erhöhungsbetrag1Pf, Erhöhungsbetrag2Pf
''' and HöchstbetragPf, plus a GeltungPf text naming the period the values apply to. Only 2002 to
''' 2007, 2011, 2013 and 2015 are filled; every other year slot stays Nothing.
''' </summary>
Public Class clPfändung
    ''' <summary>
    ''' Declared without a type, so its elements are Object. Index 0 is never set; indexes 1 to 3
    ''' receive 10, 2.5 and 0.5, one per column of the other tables.
    ''' </summary>
    Public Shared SprungPf(3)
    ''' <summary>
    ''' Two-dimensional Object arrays sized 0 to 2015 by 0 to 3. The year is used directly as the
    ''' first index, so any year after 2015 raises IndexOutOfRangeException. Column 0 stays unused.
    ''' </summary>
    Public Shared HöchstbetragPf(2015, 3)
    ''' <summary>
    ''' The only typed table; one period text can cover several year slots, as 2002 to 2004 all
    ''' carry the same text.
    ''' </summary>
    Public Shared GeltungPf(2015) As String
    Public Shared SockelbetragPf(2015, 3)
    Public Shared Erhöhungsbetrag1Pf(2015, 3)
    Public Shared Erhöhungsbetrag2Pf(2015, 3)
    ''' <summary>
    ''' Assigns constants only, so calling it again writes the same values and leaves the tables
    ''' unchanged.
    ''' </summary>
    Public Shared Sub ParameterPfändung()
        SprungPf(1) = 10
        SprungPf(2) = 2.5
        SprungPf(3) = 0.5

        GeltungPf(2002) = "1.1.2002 bis 30.6.2005"

        ' In every filled row the values fall from column 1 to column 3, e.g. 930, 217.5 and 43.5
        ' here.
        SockelbetragPf(2002, 1) = 930
        SockelbetragPf(2002, 2) = 217.5
        SockelbetragPf(2002, 3) = 43.5
        Erhöhungsbetrag1Pf(2002, 1) = 350
        Erhöhungsbetrag1Pf(2002, 2) = 81
        Erhöhungsbetrag1Pf(2002, 3) = 17
        Erhöhungsbetrag2Pf(2002, 1) = 195
        Erhöhungsbetrag2Pf(2002, 2) = 45
        Erhöhungsbetrag2Pf(2002, 3) = 9
        HöchstbetragPf(2002, 1) = 2851
        HöchstbetragPf(2002, 2) = 658
        HöchstbetragPf(2002, 3) = 131.58

        ' 2003 and 2004 repeat the 2002 values because one period covers all three years; changing
        ' a period means updating every year slot it spans.
        GeltungPf(2003) = "1.1.2002 bis 30.6.2005"

        SockelbetragPf(2003, 1) = 930
        SockelbetragPf(2003, 2) = 217.5
        SockelbetragPf(2003, 3) = 43.5
        Erhöhungsbetrag1Pf(2003, 1) = 350
        Erhöhungsbetrag1Pf(2003, 2) = 81
        Erhöhungsbetrag1Pf(2003, 3) = 17
        Erhöhungsbetrag2Pf(2003, 1) = 195
        Erhöhungsbetrag2Pf(2003, 2) = 45
        Erhöhungsbetrag2Pf(2003, 3) = 9
        HöchstbetragPf(2003, 1) = 2851
        HöchstbetragPf(2003, 2) = 658
        HöchstbetragPf(2003, 3) = 131.58

        GeltungPf(2004) = "1.1.2002 bis 30.6.2005"

        SockelbetragPf(2004, 1) = 930
        SockelbetragPf(2004, 2) = 217.5
        SockelbetragPf(2004, 3) = 43.5
        Erhöhungsbetrag1Pf(2004, 1) = 350
        Erhöhungsbetrag1Pf(2004, 2) = 81
        Erhöhungsbetrag1Pf(2004, 3) = 17
        Erhöhungsbetrag2Pf(2004, 1) = 195
        Erhöhungsbetrag2Pf(2004, 2) = 45
        Erhöhungsbetrag2Pf(2004, 3) = 9
        HöchstbetragPf(2004, 1) = 2851
        HöchstbetragPf(2004, 2) = 658
        HöchstbetragPf(2004, 3) = 131.58

        GeltungPf(2005) = "Ab 1.7.2005"

        SockelbetragPf(2005, 1) = 985.15
        SockelbetragPf(2005, 2) = 226.72
        SockelbetragPf(2005, 3) = 45.34
        Erhöhungsbetrag1Pf(2005, 1) = 370.76
        Erhöhungsbetrag1Pf(2005, 2) = 85.32
        Erhöhungsbetrag1Pf(2005, 3) = 17.06
        Erhöhungsbetrag2Pf(2005, 1) = 206.56
        Erhöhungsbetrag2Pf(2005, 2) = 47.54
        Erhöhungsbetrag2Pf(2005, 3) = 9.51
        HöchstbetragPf(2005, 1) = 3020.06
        HöchstbetragPf(2005, 2) = 695.03
        HöchstbetragPf(2005, 3) = 139.01

        ' 2006 and 2007 copy 2005 for the same reason. Years 2008 to 2010 get no entry at all, so
        ' reads for them return Nothing.
        GeltungPf(2006) = "Ab 1.7.2005"

        SockelbetragPf(2006, 1) = 985.15
        SockelbetragPf(2006, 2) = 226.72
        SockelbetragPf(2006, 3) = 45.34
        Erhöhungsbetrag1Pf(2006, 1) = 370.76
        Erhöhungsbetrag1Pf(2006, 2) = 85.32
        Erhöhungsbetrag1Pf(2006, 3) = 17.06
        Erhöhungsbetrag2Pf(2006, 1) = 206.56
        Erhöhungsbetrag2Pf(2006, 2) = 47.54
        Erhöhungsbetrag2Pf(2006, 3) = 9.51
        HöchstbetragPf(2006, 1) = 3020.06
        HöchstbetragPf(2006, 2) = 695.03
        HöchstbetragPf(2006, 3) = 139.01

        GeltungPf(2007) = "Ab 1.7.2005"

        SockelbetragPf(2007, 1) = 985.15
        SockelbetragPf(2007, 2) = 226.72
        SockelbetragPf(2007, 3) = 45.34
        Erhöhungsbetrag1Pf(2007, 1) = 370.76
        Erhöhungsbetrag1Pf(2007, 2) = 85.32
        Erhöhungsbetrag1Pf(2007, 3) = 17.06
        Erhöhungsbetrag2Pf(2007, 1) = 206.56
        Erhöhungsbetrag2Pf(2007, 2) = 47.54
        Erhöhungsbetrag2Pf(2007, 3) = 9.51
        HöchstbetragPf(2007, 1) = 3020.06
        HöchstbetragPf(2007, 2) = 695.03
        HöchstbetragPf(2007, 3) = 139.01

        ' 2011 starts a new set of values. 2012 is left empty even though this text covers it, and
        ' 2014 is likewise left empty after 2013.
        GeltungPf(2011) = "1.7.2011 bis 30.6.2013"

        SockelbetragPf(2011, 1) = 1028.89
        SockelbetragPf(2011, 2) = 236.79
        SockelbetragPf(2011, 3) = 47.36
        Erhöhungsbetrag1Pf(2011, 1) = 387.22
        Erhöhungsbetrag1Pf(2011, 2) = 89.11
        Erhöhungsbetrag1Pf(2011, 3) = 17.82
        Erhöhungsbetrag2Pf(2011, 1) = 215.73
        Erhöhungsbetrag2Pf(2011, 2) = 49.65
        Erhöhungsbetrag2Pf(2011, 3) = 9.93
        HöchstbetragPf(2011, 1) = 3154.15
        HöchstbetragPf(2011, 2) = 725.89
        HöchstbetragPf(2011, 3) = 145.18

        GeltungPf(2013) = "1.7.2013 bis 30.6.2015"

        SockelbetragPf(2013, 1) = 1045.04
        SockelbetragPf(2013, 2) = 240.5
        SockelbetragPf(2013, 3) = 48.1
        Erhöhungsbetrag1Pf(2013, 1) = 393.3
        Erhöhungsbetrag1Pf(2013, 2) = 90.51
        Erhöhungsbetrag1Pf(2013, 3) = 18.1
        Erhöhungsbetrag2Pf(2013, 1) = 219.12
        Erhöhungsbetrag2Pf(2013, 2) = 50.43
        Erhöhungsbetrag2Pf(2013, 3) = 10.09
        HöchstbetragPf(2013, 1) = 3203.67
        HöchstbetragPf(2013, 2) = 737.28
        HöchstbetragPf(2013, 3) = 147.46

        ' 2015 is the highest index the arrays can hold, so a newer period needs larger array
        ' bounds as well as a new block here.
        GeltungPf(2015) = "1.7.2015 bis 30.6.2017"

        SockelbetragPf(2015, 1) = 1073.88
        SockelbetragPf(2015, 2) = 247.14
        SockelbetragPf(2015, 3) = 49.43
        Erhöhungsbetrag1Pf(2015, 1) = 404.16
        Erhöhungsbetrag1Pf(2015, 2) = 93.01
        Erhöhungsbetrag1Pf(2015, 3) = 18.6
        Erhöhungsbetrag2Pf(2015, 1) = 225.17
        Erhöhungsbetrag2Pf(2015, 2) = 51.82
        Erhöhungsbetrag2Pf(2015, 3) = 10.36
        HöchstbetragPf(2015, 1) = 3292.09
        HöchstbetragPf(2015, 2) = 757.63
        HöchstbetragPf(2015, 3) = 151.53


    End Sub
End Class
