Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents cdnedClubName As TextBox
    Friend WithEvents cdnClubAddress As TextBox
    Friend WithEvents layoutCDN5 As TableLayoutPanel
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents cdnclubcity As TextBox
    Friend WithEvents cdnclubprov As TextBox
    Friend WithEvents cdnclubpostal As TextBox
    Friend WithEvents layoutCDN6 As TableLayoutPanel
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents cdnedLatitude As TextBox
    Friend WithEvents cdnedLongitude As TextBox
    Friend WithEvents cdnedGrid As TextBox
    Friend WithEvents layoutCDN7 As TableLayoutPanel
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents cdnedSunrise As TextBox
    Friend WithEvents cdnedSolarNoon As TextBox
    Friend WithEvents cdnedSunset As TextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label44 As Label
    Friend WithEvents lblDistance_cdn As Label
    Friend WithEvents cdnedAximuth As TextBox
    Friend WithEvents cdnedDistance As TextBox
    Friend WithEvents Timer2 As Timer

    Friend WithEvents lblUpdate As Label

    Friend WithEvents tsFCC As ToolStripStatusLabel
    Friend WithEvents tsCDN As ToolStripStatusLabel
End Class
