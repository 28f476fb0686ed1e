''' <summary>
''' Keeps settings in memory and mirrors each one to the "Settings" section through ini. Every
''' getter re-reads its key on each access, passing the cached field as the default, so a missing
''' key returns the last known value, and then stores the result back in the field. Every setter
''' updates the field and writes the key at once. The starting defaults are False, 0, an empty
''' string, -1 for latitude and longitude, Form1's back colour, and 0 for top and left. BackColor is
''' saved as an integer through ToArgb and rebuilt with Color.FromArgb.
''' </summary>
Public Class clsSettings

    Private misUTC As Boolean = False
    Private mDisType As Integer = 0
    Private mGridSquare As String = ""
    Private mLatitude As Double = -1
    Private mLongitude As Double = -1
    Private mBackColor As Color = Form1.BackColor
    Private mtop As Integer
    Private mleft As Integer

    Public Property isUTC() As Boolean
        Get
            misUTC = ini.GetBoolean("Settings", "ISUTC", misUTC)
            Return misUTC
        End Get
        Set(ByVal Value As Boolean)
            misUTC = Value
            ini.WriteBoolean("Settings", "ISUTC", misUTC)
        End Set
    End Property

    Public Property DisType() As Integer
        Get
            mDisType = ini.GetInteger("Settings", "DisType", mDisType)
            Return mDisType
        End Get
        Set(ByVal Value As Integer)
            mDisType = Value
            ini.WriteInteger("Settings", "DisType", mDisType)
        End Set
    End Property

    Public Property GridSquare As String
        Get
            mGridSquare = ini.GetString("Settings", "GridSQuare", mGridSquare)
            Return mGridSquare
        End Get
        Set(value As String)
            mGridSquare = value
            ini.WriteString("Settings", "GridSquare", mGridSquare)
        End Set
    End Property

    Public Property Latitude As Double
        Get
            mLatitude = ini.GetFloat("Settings", "Latitude", mLatitude)
            Return mLatitude
        End Get
        Set(value As Double)
            mLatitude = value
            ini.WriteFloat("Settings", "Latitude", mLatitude)
        End Set
    End Property

    Public Property Longitude As Double
        Get
            mLongitude = ini.GetFloat("Settings", "Longitude", mLongitude)
            Return mLongitude
        End Get
        Set(value As Double)
            mLongitude = value
            ini.WriteFloat("Settings", "Longitude", mLongitude)
        End Set
    End Property

    Public Property BackColor As Color
        Get
            mBackColor = Color.FromArgb(ini.GetInteger("Settings", "BackColor", mBackColor.ToArgb))
            Return mBackColor
        End Get
        Set(value As Color)
            mBackColor = value
            ini.WriteInteger("Settings", "BackColor", mBackColor.ToArgb)
        End Set
    End Property

    Public Property Form1_Top As Integer
        Get
            mtop = ini.GetInteger("Settings", "Form1_Top", mtop)
            Return mtop
        End Get
        Set(value As Integer)
            mtop = value
            ini.WriteInteger("Settings", "Form1_Top", mtop)
        End Set
    End Property

    Public Property Form1_Left As Integer
        Get
            mleft = ini.GetInteger("Settings", "Form1_Left", mleft)
            Return mleft
        End Get
        Set(value As Integer)
            mleft = value
            ini.WriteInteger("Settings", "Form1_Left", mleft)
        End Set
    End Property

End Class
