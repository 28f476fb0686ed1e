''' <summary>
''' Sunrise, solar noon and sunset from the NOAA solar equations (fractional year, equation of
''' time and declination). Longitudes are east-positive; the results are UTC times on the given
''' date, which the callers turn into local time.
''' </summary>
Public Class SunriseAndSunset

    Public Sub CalculateSolarTimes(ByVal latitude As Double, ByVal longitude As Double, ByVal [date] As DateTime,
                                   ByRef sunrise As DateTime, ByRef solarNoon As DateTime, ByRef sunset As DateTime)
        Dim g As Double = 2 * Math.PI / 365 * ([date].DayOfYear - 1)
        ' Equation of time in minutes and the sun's declination in radians.
        Dim eqtime As Double = 229.18 * (0.000075 + 0.001868 * Math.Cos(g) - 0.032077 * Math.Sin(g) - 0.014615 * Math.Cos(2 * g) - 0.040849 * Math.Sin(2 * g))
        Dim decl As Double = 0.006918 - 0.399912 * Math.Cos(g) + 0.070257 * Math.Sin(g) - 0.006758 * Math.Cos(2 * g) + 0.000907 * Math.Sin(2 * g) - 0.002697 * Math.Cos(3 * g) + 0.00148 * Math.Sin(3 * g)
        Dim lat As Double = MaidenheadLocator.DegToRad(latitude)
        ' Hour angle of the sun at 90.833 degrees from the zenith (refraction and the sun's
        ' radius), held to -1..1 so that polar day and night give noon rather than no value.
        Dim cosHa As Double = Math.Cos(MaidenheadLocator.DegToRad(90.833)) / (Math.Cos(lat) * Math.Cos(decl)) - Math.Tan(lat) * Math.Tan(decl)
        Dim ha As Double = MaidenheadLocator.RadToDeg(Math.Acos(Math.Max(-1, Math.Min(1, cosHa))))
        Dim day As New DateTime([date].Year, [date].Month, [date].Day, 0, 0, 0, DateTimeKind.Utc)
        solarNoon = day.AddMinutes(720 - 4 * longitude - eqtime)
        sunrise = day.AddMinutes(720 - 4 * (longitude + ha) - eqtime)
        sunset = day.AddMinutes(720 - 4 * (longitude - ha) - eqtime)
    End Sub

End Class
