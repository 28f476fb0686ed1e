Imports System.Globalization
Imports System.IO
Imports System.Net
Imports Microsoft.Win32


''' <summary>
''' Holds the shared state and helpers for a license lookup program: file paths under the common
''' documents folder, two SQLite database handles, query text fragments, link bases and distance
''' conversion factors. Field initializers run top to bottom, so each path and object built from
''' PublicFolder comes after it, and osName is computed from osVer, which is declared just above it.
''' Helpers fill a state list from the postal data, turn operator class letters into names, write a
''' grid out as CSV, name the Windows build from the registry and fetch a web page as text.
''' </summary>
Module Module1
    Public PublicFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonDocuments) & "\CallSearch\"
    Public iniFileName As String = PublicFolder & "CallSearch.cfg"
    ''' <summary>
    ''' Built from iniFileName, so it must stay below that field and PublicFolder in declaration
    ''' order.
    ''' </summary>
    Public ini As New IniFiles(iniFileName)
    Public AppSettings As New clsSettings
    Public fccdata_name As String = PublicFolder & "FCCdata.db"
    Public postal_name As String = PublicFolder & "postal.db"
    Public fccdata As New clsSQLite
    Public postaldata As New clsSQLite
    Public Solar As New SunriseAndSunset
    Public StateList As New List(Of String)
    Public DistrictFolder As String = PublicFolder & "Districts\"
    Public ZipUpdateFile As String = PublicFolder & "postal_update.csv"
    Public Const Province As String = "('NL','AB','NS','PE','NB','QC','ON','MB','SK','BC','NU','NT','YT','AA','AP','AS','AE')"
    ''' <summary>
    ''' Column list that ends in a FROM clause with no WHERE, so callers must append the join and
    ''' filter conditions; the variants ending in A also select history_code and add fcc_hs to the
    ''' FROM clause.
    ''' </summary>
    Public Const FieldList As String = "[fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_am, fcc_hd "
    Public Const FieldListA As String = "[fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date, [fcc_hs].history_code from fcc_en, fcc_am, fcc_hd,fcc_hs "
    ''' <summary>
    ''' Leaves out the fcc_am columns (operator class, previous call sign) and the license status,
    ''' and lists only fcc_en and fcc_hd.
    ''' </summary>
    Public Const FieldList1 As String = "[fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd "
    Public Const FieldList1A As String = "[fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date, [fcc_hs].history_code from fcc_en, fcc_hd,fcc_hs "
    ''' <summary>
    ''' Unlike the other lists, this one carries no FROM clause.
    ''' </summary>
    Public Const FieldList2 As String = "[fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].expired_date"

    ''' <summary>
    ''' Joins the three tables on unique_system_identifier and keeps active AMAT licenses; the text
    ''' ends inside an open quote, so the caller appends the call sign and a closing quote.
    ''' </summary>
    Public Const sql_template As String = "select * from [fcc_en],[fcc_am],[fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='AMAT' and [fcc_en].call_sign='"
    ''' <summary>
    ''' Same pattern for GMRS, without fcc_am, so no operator class columns come back.
    ''' </summary>
    Public Const sql_template1 As String = "select * from [fcc_en],[fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='GMRS' and [fcc_en].call_sign='"

    ''' <summary>
    ''' Ends in LIKE followed by an open quote: the caller supplies the pattern with its own
    ''' wildcards and the closing quote, and only call signs are returned.
    ''' </summary>
    Public Const sql_template2 As String = "select [fcc_en].[call_sign] from [fcc_en], [fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='AMAT' and [fcc_en].call_sign like '"
    Public Const sql_template21 As String = "select [fcc_en].[call_sign] from [fcc_en], [fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service ='GMRS' and [fcc_en].call_sign like '"


    ''' <summary>
    ''' Looks up an active record by its system identifier, with no service filter; the caller
    ''' closes the quote.
    ''' </summary>
    Public Const usi_template1 As String = "select * from [fcc_en],[fcc_am],[fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].unique_system_identifier='"

    ''' <summary>
    ''' Base link to which a license key is appended.
    ''' </summary>
    Public Const ULSLink As String = "http://wireless2.fcc.gov/UlsApp/UlsSearch/license.jsp?licKey="

    ''' <summary>
    ''' Base link to which a call sign is appended.
    ''' </summary>
    Public Const QRZLink As String = "http://www.qrz.com/db/"
    ''' <summary>
    ''' Replace 'myaddress' with street, city, state, zip code
    ''' Replace '_width' in size=_widthx_height with desired width
    ''' Replace '_height' in size=_widthx_height with desired height
    ''' </summary>
    Public Const GoogleMapLink As String = "http://maps.googleapis.com/maps/api/staticmap?center=myaddress&zoom=16&size=_widthx_height&maptype=roadmap&markers=color:blue%7Clabel:S%7Cmyaddress&sensor=false&key=YOUR_API_KEY"


    Public Enum TDistType
        SM
        NM
        KM
    End Enum
    ''' <summary>
    ''' Not set here, so it starts at the enum's first member, SM.
    ''' </summary>
    Public DistType As TDistType
    Public Const KMSM As Double = 0.621371192 'Kilometers to miles conversion factor
    Public Const KMNM As Double = 0.539956803 'Kilomters to nautical miles conversion factor

    ''' <summary>
    ''' Appends to the given list without clearing it, so calling it twice on one list duplicates
    ''' entries. The query returns each state once, sorted, leaving out empty values and every code
    ''' in Province.
    ''' </summary>
    Sub GetStateList(sl As List(Of String))
        Dim sql As String = "select distinct state from zipcodes where state !='' and state not in " & Province & " order by state"
        Dim dt As Data.DataTable = postaldata.ExecuteQuery(sql)
        For Each Row As Data.DataRow In dt.Rows
            sl.Add(Row("state").ToString)
        Next
    End Sub

    Function TitleCase(s As String) As String
        ' Lowercases first because ToTitleCase leaves all-uppercase words unchanged; "JOHN SMITH"
        ' becomes "John Smith".
        Return CultureInfo.CurrentCulture.TextInfo.ToTitleCase(s.ToLower)
    End Function
    ''' <summary>
    ''' Any code other than the six listed, including an empty one, comes back as "Club".
    ''' </summary>
    Function ConvertClass(ID As String) As String
        Select Case ID
            Case "A"
                Return "Advanced"
            Case "E"
                Return "Extra"
            Case "G"
                Return "General"
            Case "N"
                Return "Novice"
            Case "P"
                Return "Technician Plus"
            Case "T"
                Return "Technician"
            Case Else
                Return "Club"
        End Select

    End Function
    ''' <summary>
    ''' The header line uses every column's HeaderText, hidden columns included, and each data line
    ''' holds all of a row's cells in column order.
    ''' </summary>
    Sub ExportToCSV(ByVal dgv As DataGridView, ByVal filename As String)
        Dim headers As String()
        headers = dgv.Columns _
        .Cast(Of DataGridViewColumn)() _
        .Select(Function(header) header.HeaderText) _
        .ToArray()
        ' Skips the grid's blank new-row placeholder; a cell whose value is Nothing is written as
        ' an empty field.
        Dim rows As IEnumerable(Of String()) = dgv.Rows _
            .Cast(Of DataGridViewRow)() _
            .Where(Function(row) Not row.IsNewRow) _
            .Select(Function(row)
                        Return Array.ConvertAll(row.Cells.Cast(Of DataGridViewCell)().ToArray(),
                                                Function(c) If(c.Value IsNot Nothing, c.Value.ToString(), ""))
                    End Function)
        Dim csvLines As New List(Of String)
        csvLines.Add(String.Join(",", headers))
        For Each row In rows
            ' A value holding a comma, a double quote or a line break goes in double quotes, its
            ' quotes doubled.
            csvLines.Add(String.Join(",", row.Select(Function(v) If(v.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0, """" & v.Replace("""", """""") & """", v))))
        Next
        ' Overwrites any existing file at that path.
        File.WriteAllLines(filename, csvLines.ToArray)
    End Sub
    ''' <summary>
    ''' The current build number as text, read once when the module initializes.
    ''' </summary>
    Public ReadOnly osVer As String = HKLM_GetString("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuild")
    Public ReadOnly osName As String = GetPlatformString()
    ''' <summary>
    ''' Maps the build number to a release name; 19045 yields "Windows 10, Version 22H2 - Build
    ''' 19045". A build not in the table leaves s empty, giving " - Build 22635", for example.
    ''' </summary>
    Public Function GetPlatformString() As String
        Dim s As String = ""
        Dim n As Integer
        n = CType(osVer, Integer)
        Select Case n
            Case 511
                s = "Windows NT 3.1"
            Case 528
                s = "Windows NT 3.1, Service Pack 3"
            Case 807
                s = "Windows NT 3.5"
            Case 950
                s = "Windows 95"
            Case 1057
                s = "Windows NT 3.51"
            Case 1381
                s = "Windows NT 4.0"
            Case 1998
                s = "Windows 98"
            Case 2195
                s = "Windows 2000"
            Case 2222
                s = "Windows 98 Second Edition (SE)"
            Case 2600
                s = "Windows XP, Service Pack 3"
            Case 3000
                s = "Windows Me"
            Case 3790
                s = "Windows Server 2003, Service Pack 2"
            Case 4500
                s = "Windows Home Server"
            Case 6000
                s = "Windows Vista"
            Case 6001
                s = "Windows Vista, Service Pack 1"
            Case 6002
                s = "Windows Vista, Service Pack 2"
            Case 6003
                s = "Windows Server 2008, Service Pack 2"
            Case 7600
                s = "Windows 7"
            Case 7601
                s = "Windows 7, Service Pack 1"
            Case 8400
                s = "Windows Home Server 2011"
            Case 9200
                s = "Windows 8"
            Case 9600
                s = "Windows 8.1"
            Case 10240
                s = "Windows 10, Version 1507"
            Case 10586
                s = "Windows 10, Version 1511"
            Case 14393
                s = "Windows 10, Version 1607"
            Case 15063
                s = "Windows 10, Version 1703"
            Case 16299
                s = "Windows 10, Version 1709"
            Case 17134
                s = "Windows 10, Version 1803"
            Case 17763
                s = "Windows 10, Version 1809"
            Case 18362
                s = "Windows 10, Version 1903"
            Case 18363
                s = "Windows 10, Version 1909"
            Case 19041
                s = "Windows 10, Version 2004"
            Case 19042
                s = "Windows 10, Version 20H2"
            Case 19043
                s = "Windows 10, Version 21H1"
            Case 19044
                s = "Windows 10, Version 21H2"
            Case 19045
                s = "Windows 10, Version 22H2"
            Case 20348
                s = "Windows Server 2022"
            Case 22000
                s = "Windows 11, Version 21H2"
            Case 22621
                s = "Windows 11, Version 22H2"
            Case 22631
                s = "Windows 11, Version 23H2"
        End Select
        Return s & " - Build " & n.ToString
    End Function

    ''' <summary>
    ''' Returns "" when the key does not open or when the read throws.
    ''' </summary>
    Function HKLM_GetString(ByVal path As String, ByVal key As String) As String
        Try
            Using rk As RegistryKey = Registry.LocalMachine.OpenSubKey(path)
                If rk Is Nothing Then Return ""
                Return CStr(rk.GetValue(key))
            End Using
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Downloads the whole response body as one string; errors from the request are not caught here
    ''' and reach the caller.
    ''' </summary>
    Function GetURLAsString(url As String) As String
        Using client As New WebClient()
            ' These ServicePointManager settings are process-wide and affect every later request,
            ' and they must be set before OpenRead so that this request uses TLS 1.2.
            ServicePointManager.Expect100Continue = True
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Using reader As StreamReader = New StreamReader(client.OpenRead(url))
                Return reader.ReadToEnd
            End Using
        End Using
    End Function

End Module
