''' <summary>
''' Holds shared print fonts and string formats, plus shared helpers that turn a numeric string into
''' display text. Each numeric helper treats an empty input as 0, coerces the text to a number
''' through late binding, formats it and appends a unit. It then left-pads the text with spaces
''' based on its length before padding, so that short values gain more spaces than long ones. pTage
''' only pads short strings and does no number conversion.
''' </summary>
Public Class Drucken
    ''' <summary>
    ''' Shared Font instances are created once, on first use of the class, and live for the whole
    ''' process. All are Arial in point units: 16 bold, 10 and 11 in regular, bold and italic, and 9
    ''' regular.
    ''' </summary>
    Public Shared Überschrift As New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
    Public Shared Normal As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    Public Shared Fett As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
    Public Shared Kursiv As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point)
    Public Shared Normalg As New System.Drawing.Font("Arial", 11, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    Public Shared Fettg As New System.Drawing.Font("Arial", 11, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
    Public Shared Kursivg As New System.Drawing.Font("Arial", 11, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point)
    Public Shared Klein As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    ''' <summary>
    ''' Three StringFormat objects with default settings; nothing in this class changes those
    ''' defaults.
    ''' </summary>
    Public Shared Style1 As New System.Drawing.StringFormat
    Public Shared Style2 As New System.Drawing.StringFormat
    Public Shared Style3 As New System.Drawing.StringFormat

    ''' <summary>
    ''' Declared without a return type, so it returns Object, though the value it builds is always a
    ''' String.
    ''' </summary>
    Public Shared Function pEuro(ByVal ZAHL As String)
        Dim Text As String
        Dim Länge As Integer
        Dim Wert As Object = ZAHL

        ' An empty input becomes zero, and so does Nothing, since VB compares Nothing equal to an
        ' empty string. Multiplying by 1 forces the late-bound string into a number; text that
        ' cannot be converted throws InvalidCastException.
        If Wert = "" Then Wert = 0
        Wert = Wert * 1
        ' 'Standard' is the VB named format with thousands separators and two decimals, using the
        ' current culture's separators.
        Text = Format(Wert, "Standard")

        Text = Text & " €"

        '*** Stellenfüller ***
        Länge = Text.Length
        ' Length is measured once, so the checks add a fixed number of spaces per length band:
        ' under 7 adds 18, 7 adds 16, 8 adds 14, 9 or 10 adds 11, 11 adds 9, 12 adds 7, 13 or 14
        ' adds 4, 15 adds 2, and 16 or more adds none. Example: a 7-character text gets 16 spaces
        ' here plus 3 below, 26 characters in all.
        If Länge < 7 Then Text = "  " & Text
        If Länge < 8 Then Text = "  " & Text
        If Länge < 9 Then Text = "   " & Text
        If Länge < 11 Then Text = "  " & Text
        If Länge < 12 Then Text = "  " & Text
        If Länge < 13 Then Text = "   " & Text
        If Länge < 15 Then Text = "  " & Text
        If Länge < 16 Then Text = "  " & Text

        ' These three spaces are added to every result, even to texts of 16 characters or more
        ' that got no band padding.
        Text = "   " & Text

        pEuro = Text

        Return pEuro

    End Function

    ''' <summary>
    ''' Rounds to a whole number with format '0' and appends no unit. Bands: length 1 adds 14, 2
    ''' adds 12, 3 adds 10, 4 adds 7, 5 adds 5, 6 adds 3, and 7 or more adds none, then 3 more.
    ''' Example: '42' gets 12 plus 3 spaces.
    ''' </summary>
    Public Shared Function FormatNumber(ByVal ZAHL As String) As String
        Dim Text As String
        Dim Länge As Integer
        Dim Wert As Object = ZAHL

        If Wert = "" Then Wert = 0
        Wert = Wert * 1
        Text = Format(Wert, "0")
        '*** Stellenfüller ***
        Länge = Text.Length
        If Länge < 2 Then Text = "  " & Text
        If Länge < 3 Then Text = "  " & Text
        If Länge < 4 Then Text = "   " & Text
        If Länge < 5 Then Text = "  " & Text
        If Länge < 6 Then Text = "  " & Text
        If Länge < 7 Then Text = "   " & Text

        Text = "   " & Text

        FormatNumber = Text

        Return FormatNumber

    End Function

    ''' <summary>
    ''' Four decimals plus ' %', padded with the same bands as pEuro. Example: input '5' formats to
    ''' 6 characters, 8 with the suffix, so it gets 14 plus 3 leading spaces.
    ''' </summary>
    Public Shared Function pProzent(ByVal ZAHL As String)
        Dim Text As String
        Dim Länge As Integer
        Dim Wert As Object = ZAHL

        If Wert = "" Then Wert = 0
        Wert = Wert * 1
        Text = Format(Wert, "0.0000")
        Text = Text & " %"
        '*** Stellenfüller ***
        Länge = Text.Length
        If Länge < 7 Then Text = "  " & Text
        If Länge < 8 Then Text = "  " & Text
        If Länge < 9 Then Text = "   " & Text
        If Länge < 11 Then Text = "  " & Text
        If Länge < 12 Then Text = "  " & Text
        If Länge < 13 Then Text = "   " & Text
        If Länge < 15 Then Text = "  " & Text
        If Länge < 16 Then Text = "  " & Text

        Text = "   " & Text

        pProzent = Text

        Return pProzent

    End Function

    ''' <summary>
    ''' Same as pProzent but with one decimal, so the same value gives a shorter text and more
    ''' padding: '5' becomes 5 characters with the suffix and gets 18 plus 3 spaces.
    ''' </summary>
    Public Shared Function pProzent2(ByVal ZAHL As String)
        Dim Text As String
        Dim Länge As Integer
        Dim Wert As Object = ZAHL

        If Wert = "" Then Wert = 0
        Wert = Wert * 1
        Text = Format(Wert, "0.0")
        Text = Text & " %"
        '*** Stellenfüller ***
        Länge = Text.Length
        If Länge < 7 Then Text = "  " & Text
        If Länge < 8 Then Text = "  " & Text
        If Länge < 9 Then Text = "   " & Text
        If Länge < 11 Then Text = "  " & Text
        If Länge < 12 Then Text = "  " & Text
        If Länge < 13 Then Text = "   " & Text
        If Länge < 15 Then Text = "  " & Text
        If Länge < 16 Then Text = "  " & Text

        Text = "   " & Text

        pProzent2 = Text

        Return pProzent2

    End Function

    ''' <summary>
    ''' Identical to pEuro except that ' DM' replaces the euro sign, so both currencies pad alike.
    ''' </summary>
    Public Shared Function FormatDeutschmark(ByVal ZAHL As String)
        Dim Text As String
        Dim Länge As Integer
        Dim Wert As Object = ZAHL

        If Wert = "" Then Wert = 0
        Wert = Wert * 1
        Text = Format(Wert, "Standard")

        Text = Text & " DM"

        '*** Stellenfüller ***
        Länge = Text.Length
        If Länge < 7 Then Text = "  " & Text
        If Länge < 8 Then Text = "  " & Text
        If Länge < 9 Then Text = "   " & Text
        If Länge < 11 Then Text = "  " & Text
        If Länge < 12 Then Text = "  " & Text
        If Länge < 13 Then Text = "   " & Text
        If Länge < 15 Then Text = "  " & Text
        If Länge < 16 Then Text = "  " & Text

        Text = "   " & Text

        FormatDeutschmark = Text

        Return FormatDeutschmark

    End Function

    ''' <summary>
    ''' The input is never converted to a number, and Nothing throws on the Length access.
    ''' </summary>
    Public Shared Function pTage(ByVal ZAHL As String)

        pTage = String.Empty

        ' The two checks exclude each other, so a one- or two-character input gets exactly two
        ' spaces, and an empty or longer one gets none.
        If ZAHL.Length = 1 Then pTage = "  " & pTage
        If ZAHL.Length = 2 Then pTage = "  " & pTage
        pTage &= ZAHL

        Return pTage

    End Function
End Class
