''' <summary>
''' Reads and writes typed values in one INI file through the Win32 ANSI profile functions.
''' GetString, GetFloat and both array getters read through GetString, and every setter writes
''' through WriteString, which calls Flush so the cached file reaches disk. Booleans are stored as
''' -1 or 0 and read back as any nonzero integer. Lists are stored as one comma-joined string and
''' split on commas when read.
''' </summary>
Public Class IniFiles
#Region " Ini File Access Functions "
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" _
               (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault _
               As String, ByVal lpReturnedString As System.Text.StringBuilder,
           ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    ' Declare function to write to the INI file.
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" _
               (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString _
               As String, ByVal lpFileName As String) As Int32

    ' Get an integer from the INI file
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" _
              (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault _
              As Integer, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' Binds the same WritePrivateProfileStringA entry point with Int32 parameters so that zero can
    ''' be passed as a null section, key and value; a call with all three null makes Windows flush
    ''' its cached copy of the file.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" _
              (ByVal lpApplicationName As Int32, ByVal lpKeyName As Int32, ByVal lpString As Int32, ByVal lpFileName As String) As Int32


#End Region

    ' This local variable holds the name of the INI file to be used.
    Private strFilename As String

    Public Sub New(ByVal Filename As String)
        strFilename = Filename
    End Sub

    Public ReadOnly Property FileName() As String
        Get
            Return strFilename
        End Get
    End Property

    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
        Dim intCharCount As Integer
        ' Values longer than the 255 characters that fit in this buffer with its terminator come
        ' back truncated.
        Dim objResult As New System.Text.StringBuilder(256)

        intCharCount = GetPrivateProfileString _
           (Section, Key, [Default], objResult, objResult.Capacity, strFilename)
        ' The API returns the count of characters copied, without the terminator; a missing key
        ' yields Default, and an empty result (count 0) gives an empty string.
        If intCharCount > 0 Then GetString = Left(objResult.ToString, intCharCount) Else _
           GetString = ""
    End Function

    Public Function GetInteger(ByVal Section As String, ByVal Key As String, ByVal [Default] As Int32) As Int32
        Return GetPrivateProfileInt(Section, Key, [Default], strFilename)
    End Function

    Public Function GetFloat(ByVal Section As String, ByVal Key As String, ByVal [Default] As Double) As Double
        ' Default goes through its text form, so a missing key returns it; stored text is parsed
        ' by CDbl under the current culture, the same culture WriteFloat writes with.
        Return CDbl(GetString(Section, Key, [Default].ToString()))
    End Function

    Public Function GetBoolean(ByVal Section As String, ByVal Key As String, ByVal [Default] As Boolean) As Boolean
        ' Default is encoded as -1 or 0 for the lookup; any nonzero stored integer reads True, for
        ' example 1 or -1.
        Return GetPrivateProfileInt(Section, Key, If([Default], -1, 0), strFilename) <> 0
    End Function

    Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        WritePrivateProfileString(Section, Key, Value, strFilename)
        Flush()
    End Sub
    Public Sub WriteInteger(ByVal Section As String, ByVal Key As String, ByVal Value As Int32)
        WriteString(Section, Key, CStr(Value))
        Flush()
    End Sub
    Public Sub WriteBoolean(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
        WriteString(Section, Key, CStr(If(Value, -1, 0)))
        Flush()
    End Sub
    Public Sub WriteFloat(ByVal Section As String, ByVal Key As String, ByVal Value As Double)
        WriteString(Section, Key, Value.ToString())
        Flush()
    End Sub

    Public Sub WriteIntegerArray(ByVal Section As String, ByVal Key As String, ByVal value As List(Of Integer))
        Dim i As Integer
        Dim svalue As String = ""
        For Each i In value
            svalue = svalue + CStr(i) + ","
        Next
        ' Drops the trailing comma: {1, 2, 3} builds "1,2,3," and becomes "1,2,3"; an empty list
        ' writes an empty string.
        If svalue.Length > 0 Then svalue = svalue.Substring(0, svalue.Length - 1)

        WriteString(Section, Key, svalue)
    End Sub

    Public Sub WriteStringArray(ByVal Section As String, ByVal Key As String, ByVal value As List(Of String))
        Dim i As String = ""
        Dim svalue As String = ""
        For Each i In value
            svalue = svalue + i + ","
        Next
        ' Items must not contain commas, because GetStringArray splits on every comma.
        If svalue.Length > 0 Then svalue = svalue.Substring(0, svalue.Length - 1)

        WriteString(Section, Key, svalue)
    End Sub
    Public Function GetIntegerArray(ByVal Section As String, ByVal Key As String, ByVal value As List(Of Integer)) As List(Of Integer)
        Dim s As String = ""

        Dim a As New List(Of Integer)
        s = GetString(Section, Key, "")
        ' A missing or empty entry returns the caller's list object itself rather than a new list.
        If s = "" Then
            a = value
        Else
            For Each i As String In s.Split(","c)
                ' Each comma-separated piece is converted with CInt, so "4,5" gives 4 and 5.
                a.Add(CInt(i))
            Next
        End If
        Return a
    End Function
    Public Function GetStringArray(ByVal Section As String, ByVal Key As String, ByVal value As List(Of String)) As List(Of String)
        Dim s As String = ""
        Dim a As New List(Of String)
        s = GetString(Section, Key, "")
        If s = "" Then
            a = value
        Else
            For Each i As String In s.Split(","c)
                a.Add(i)
            Next
        End If
        Return a
    End Function
    Public Sub Flush()
        ' If you write anything to an INI file and 
        ' want the data immediately written to the 
        ' disk file, call this method

        FlushPrivateProfileString(0, 0, 0, strFilename)
    End Sub

End Class
