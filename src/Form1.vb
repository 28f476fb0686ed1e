Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Used to help speed up things on main form (mostly events)
    Private ULS As String
    Private CurrentCallsign As String
    Private CurrentCity As String
    Private CurrentAddress As String
    Private CurrentState As String

    Private StartTime As DateTime
    Private StopTime As DateTime

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
