''' <summary>
''' The Class presents some methods of calculation of Maidehead Locator base on http://www.csgnetwork.com/gpsdistcalc.html and have some add
''' </summary>
Public Class MaidenheadLocator

    ''' <summary>
    '''  A Lat\Long struct to store and compare latitude and longitude, also present any convertion methods
    ''' </summary>
    Public Structure LatLong
        Dim Lat, [Long] As Double
        'Adding county Abbr facilitate distance search
        Dim county As String

        ''' <summary>
        ''' overriding ToString to display in a canonical way
        ''' </summary>
        ''' <returns>I.e. "10.1N 15.2W"</returns>
        Public Overrides Function ToString() As String
            Return (Lat.ToString(".") + If(Lat >= 0, "N", "S") + " " + _
                    [Long].ToString(".") + If([Long] >= 0, "E", "W"))
        End Function

        ''' <summary>
        ''' Implement CompareTo in the usual way
        ''' </summary>
        ''' <param name="to"></param>
        ''' <returns>0=Equal, anything else not zero</returns>
        Public Function CompareTo(ByVal [to] As Object) As Integer
            ' Equality needs both coordinates to match exactly. Any other value or type gives -1,
            ' so this serves only as an equality test, not an ordering.
            If TypeOf ([to]) Is LatLong Then
                If Lat = CType([to], LatLong).Lat AndAlso [Long] = CType([to], LatLong).Long Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        End Function
    End Structure

    ''' <summary>
    ''' Turns a locator in the format BB99ZZ into a LatLong
    ''' </summary>
    ''' <param name="locator">A locator of at least 4 digits</param>
    ''' <returns>The coordinates of the locator</returns>
    Public Shared Function LocatorToLatLong(ByVal locator As String) As LatLong
        ' A locator shorter than 4 characters returns this default LatLong, 0/0, without raising
        ' an error.
        Dim ll As New LatLong

        'Check and fill up to 6 fields locator
        If locator.Length >= 4 Then

            If locator.Length < 6 Then
                'Add with LL
                locator += "LL"
            End If

            'prepare string
            locator = locator.Trim.ToUpper

            'Check the locator
            If Not Text.RegularExpressions.Regex.IsMatch(locator, "^[A-R]{2}[0-9]{2}[A-X]{2}$") Then
                Throw New FormatException("Invalid locator format")
            End If

            ' Convert locator to numbers
            Dim c() As Char = locator.ToCharArray
            ' Odd positions 0, 2 and 4 carry longitude and positions 1, 3 and 5 carry latitude.
            ' Each becomes a zero-based index into its alphabet or into the digits.
            Dim A1 As Integer = Asc(c(0)) - Asc("A")
            Dim A2 As Integer = Asc(c(2)) - Asc("0")
            Dim A3 As Integer = Asc(c(4)) - Asc("A")
            Dim B1 As Integer = Asc(c(1)) - Asc("A")
            Dim B2 As Integer = Asc(c(3)) - Asc("0")
            Dim B3 As Integer = Asc(c(5)) - Asc("A")

            'Convert to coordinates
            Dim lat, [long] As Double
            ' The 1/24 and 1/48 terms move the result to the centre of the sub-square, not its
            ' corner. For "JN58TD", Long = -180+180+10+19/12+1/24 = 11.625 and Lat =
            ' -90+130+8+3/24+1/48 ≈ 48.146.
            [long] = 180 - (A1 * 20) - (A2 * 2) - (A3 / 12) - (1 / 24)
            lat = -90 + (B1 * 10) + (B2 * 1) + (B3 / 24) + (1 / 48)

            'Fill result
            ll.Lat = lat
            ll.Long = -[long]
        End If
        Return ll
    End Function

    ''' <summary>
    ''' Convert from Lat/Long to Maidenhead Locator, overload of latLongToLocator
    ''' </summary>
    ''' <param name="ll">the LatLong to convert</param>
    ''' <returns>String with locator (always 6 characters)</returns>
    Public Shared Function LatLongToLocator(ByVal ll As LatLong) As String
        Return LatLongToLocator(ll.Lat, ll.Long)
    End Function

    ''' <summary>
    ''' Convert from Lat/Long to Maidenhead Locator
    ''' </summary>
    ''' <param name="Latitude">Latitude</param>
    ''' <param name="Longitude">Longitude</param>
    ''' <returns>String with locator (always 6 characters)</returns>
    Public Shared Function LatLongToLocator(ByVal Latitude As Double, ByVal Longitude As Double) As String
        Dim LonField As Byte
        Dim LatField As Byte
        Dim LonSquare As Byte
        Dim LatSquare As Byte
        Dim LonSubSquare As Byte
        Dim LatSubSquare As Byte
        Dim Locator(0 To 5) As Char

        Dim Lat, Lon As Double
        'make nr less 0
        Lat = Latitude
        Lon = Longitude

        ' Shifting to 0..180 and 0..360 keeps the values non-negative, so Fix below acts as floor
        ' and the Byte conversions do not overflow for in-range input.
        Lat += 90
        Lon += 180

        'fast way to fix real problem when MVIEWS give value near n*20 (n*180/9) deg. The locator letter (only) could be the next.
        LonField = CType(Fix(Lon / 20), Byte)
        Lon -= LonField * 20
        Locator(0) = Chr(Asc("A") + LonField)

        LatField = CType(Fix(Lat / 10), Byte)
        Lat -= LatField * 10
        Locator(1) = Chr(Asc("A") + LatField)

        ' After the field is removed, Lon lies in 0..20 and Lat in 0..10. This gives one digit per
        ' 2 degrees of longitude and per 1 degree of latitude.
        LonSquare = CType(Fix(Lon / 2), Byte) 'LonField int
        LatSquare = CType(Fix(Lat), Byte)  'LatField int
        Lon -= LonSquare * 2
        Lat -= LatSquare
        Locator(2) = Chr(Asc("0") + LonSquare)
        Locator(3) = Chr(Asc("0") + LatSquare)

        ' Sub-squares are 1/12 degree of longitude and 1/24 degree of latitude. For 48.146, 11.625
        ' the remainders 1.625 and 0.146 give 19 ('T') and 3 ('D'), so the full result is
        ' "JN58TD".
        LonSubSquare = CType(Fix(12 * Lon), Byte)
        LatSubSquare = CType(Fix(24 * Lat), Byte)
        Locator(4) = Chr(Asc("A") + LonSubSquare)
        Locator(5) = Chr(Asc("A") + LatSubSquare)

        Return Locator(0) + Locator(1) + Locator(2) + Locator(3) + Locator(4) + Locator(5)
    End Function

    ''' <summary>
    ''' Convert radiants to grad degrees
    ''' </summary>
    ''' <param name="rad">the radians angle to convert</param>
    ''' <returns>the value in deg</returns>
    Public Shared Function RadToDeg(ByVal rad As Double) As Double
        Return rad / Math.PI * 180
    End Function

    ''' <summary>
    '''  Convert degrees to radiants
    ''' </summary>
    ''' <param name="deg">the degrees angle to convert</param>
    ''' <returns>the value in radiants</returns>
    Public Shared Function DegToRad(ByVal deg As Double) As Double
        Return deg / 180 * Math.PI
    End Function

    ''' <summary>
    ''' Return the distance in Km between two locators, overload of Distance
    ''' </summary>
    ''' <param name="A">string with the first locator</param>
    ''' <param name="B">string with the second locator</param>
    ''' <returns>the distance between the locator in Km</returns>
    Public Shared Function Distance(ByVal A As String, ByVal B As String) As Double
        Return Distance(MaidenheadLocator.LocatorToLatLong(A), MaidenheadLocator.LocatorToLatLong(B))
    End Function

    ''' <summary>
    ''' Return the distance in Km between two LatLon tuple
    ''' </summary>
    ''' <param name="A">First LatLong tuple</param>
    ''' <param name="B">Second LatLon tuple</param>
    ''' <returns>the distance in Km</returns>
    Public Shared Function Distance(ByVal A As LatLong, ByVal B As LatLong) As Double
        ' Skipping the formula for identical points keeps u from reaching the 1/u and sqrt(1-u*u)
        ' terms at exactly 1.
        If A.CompareTo(B) = 0 Then Return 0 'If pointing to the same location distance is zero


        Dim A_Lat, A_Long, B_Lat, B_Long As Double
        'Convert everithing in radians
        A_Lat = DegToRad(A.Lat)
        A_Long = DegToRad(A.Long)
        B_Lat = DegToRad(B.Lat)
        B_Long = DegToRad(B.Long)

        'calculate
        Dim u As Double = Math.Cos(A_Long - B_Long) * Math.Cos(A_Lat) * Math.Cos(B_Lat) + Math.Sin(A_Lat) * Math.Sin(B_Lat)
        ' u is the cosine of the central angle. Atan of |sin/cos| only yields 0..90 degrees, so
        ' the next line reflects it to the obtuse side when u is negative. A u of 0 gives an
        ' infinite ratio, and Atan returns 90 degrees.
        Dim c As Double = Math.Atan(Math.Abs(Math.Sqrt(1 - u * u) / u))
        If (u < 0) Then c = Math.PI - c
        ' The central angle in radians times 6367 gives kilometres.
        Return 6367 * c
    End Function

    ''' <summary>
    ''' Return the azimuth in degrees between two locators, overload of Azimuth
    ''' </summary>
    ''' <param name="A">string with the first locator</param>
    ''' <param name="B">string with the second locator</param>
    ''' <returns>the azimuth in degrees</returns>
    Public Shared Function Azimuth(ByVal A As String, ByVal B As String) As Double
        Return Azimuth(MaidenheadLocator.LocatorToLatLong(A), MaidenheadLocator.LocatorToLatLong(B))
    End Function

    ''' <summary>
    ''' Return the azimuth in degrees between two LatLon tuple
    ''' </summary>
    ''' <param name="A">First LatLong tuple</param>
    ''' <param name="B">Second LatLon tuple</param>
    ''' <returns>the azimuth in degrees</returns>
    Public Shared Function Azimuth(ByVal A As LatLong, ByVal B As LatLong) As Double
        'If pointing to the same location azimuth is zero
        If A.CompareTo(B) = 0 Then Return 0

        'Convert everithing in radians
        Dim A_Lat, A_Long, B_Lat, B_Long As Double
        A_Lat = DegToRad(A.Lat)
        A_Long = DegToRad(A.Long)
        B_Lat = DegToRad(B.Lat)
        B_Long = DegToRad(B.Long)

        'Calculate
        Dim u As Double = Math.Cos(A_Long - B_Long) * Math.Cos(A_Lat) * Math.Cos(B_Lat) + Math.Sin(A_Lat) * Math.Sin(B_Lat)
        Dim c As Double = Math.Atan(Math.Abs(Math.Sqrt(1 - u * u) / u))
        If u < 0 Then c = Math.PI - c

        ' z is the east component and u the north component of the direction to B. The result is
        ' measured clockwise from north.
        Dim z As Double = Math.Sin(B_Long - A_Long) * Math.Cos(B_Lat) * Math.Cos(A_Lat)
        u = Math.Sin(B_Lat) - Math.Sin(A_Lat) * Math.Cos(c)
        Dim angle As Double = Math.Atan(Math.Abs(z / u))

        ' Atan of the absolute ratio loses the quadrant. The signs of u and z restore it, and the
        ' wrap below brings negatives into 0..360 degrees.
        If u < 0 Then angle = Math.PI - angle
        If z < 0 Then angle = -angle

        If angle < 0 Then angle = 2 * Math.PI + angle
        Return RadToDeg(angle)
    End Function


    ''' <summary>
    ''' Convert DMS in Long Lat
    ''' </summary>
    ''' <param name="Deg">Degree parts of coordinate e.g. W026 (26) or N051 (51)</param>
    ''' <param name="Min">Minuites part of coordinate e.g. 27.95</param>
    ''' <param name="Sec">Seconds</param>
    ''' <returns>LongLatvalue</returns>
    Public Shared Function DMStoReal(ByVal Deg As String, ByVal Min As String, ByVal Sec As String) As Double
        Dim nSign As Integer = 1
        Dim M As Double
        Dim s As Double
        Dim d As Char
        'Deg
        d = Deg.Chars(0)
        Deg = Deg.Remove(0, 1)
        ' CDbl parses with the current culture's decimal separator.
        Dim D1 As Double = CDbl(Deg)
        'Min
        M = CDbl(Min)
        'S
        s = CDbl(Sec)
        If d = "S"c Or d = "W"c Then nSign = -1
        DMStoReal = ((D1 + ((M + (s / 60)) / 60)) * nSign)
    End Function

    '''<summary>
    ''' Struct used in Num function
    ''' </summary>
    Public Structure Numbers
        Public ip As Integer
        Public fp As Double
    End Structure

    '''<summary>
    '''  return the number parted in integer and fractional part
    '''</summary>
    ''' <param name="x">Real value to parted</param>
    Public Shared Function Num(x As Double) As Numbers
        Dim tmp As New Numbers
        ' Fix truncates toward zero, so fp keeps the sign of x. For example, -2.75 splits into -2
        ' and -0.75.
        tmp.ip = CInt(Fix(x))
        tmp.fp = x - tmp.ip
        Num = tmp
    End Function

    ''' <summary>
    '''  Convert a Real value Long or Lat in Deg-min-Sec
    ''' </summary>
    ''' <param name="value">Value to convert</param>
    Public Shared Function RealtoDMS(ByVal value As Double) As String
        Dim Deg As String
        Dim min As String
        Dim s As String
        Dim tmp As Numbers
        'Remove sign
        tmp = Num(Math.Abs(value))
        Deg = tmp.ip.ToString("000")
        tmp = Num(tmp.fp * 60)
        min = tmp.ip.ToString("00")
        s = (tmp.fp * 60).ToString("00.00")
        Return Deg + "-" + min + "-" + s
    End Function

End Class
