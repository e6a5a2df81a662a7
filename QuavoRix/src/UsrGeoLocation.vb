Imports System.Windows.Forms
Imports System.Net
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Public Class UsrGeoLocation
    ''' <summary>
    ''' Holds the parsed lookup response; every property below reads the first row of its first
    ''' table, so replacing it through GetLocation changes what they all return.
    ''' </summary>
    Public XMLGeoLoc As New DataSet
    Public LocData As New DataTable
    Public Sub New()
        Try
            ' The lookup address is built from the saved IP address setting, so the result
            ' describes that address rather than the machine running the code; an empty setting
            ' still produces a request.
            Dim LookupURL As String = "http://api.wipmania.com/" + My.Settings.IPAddress + "?xml"
            ' ReadXml fetches and parses the response in one call, inferring tables and columns
            ' from the XML, so which columns exist depends entirely on what the service returns.
            XMLGeoLoc.ReadXml(LookupURL)
            ' Adds a unique constraint named LastUsed on the fourteenth column (index 13) and
            ' makes it the table's primary key; if the inferred table has fewer columns this
            ' throws, but the data loaded by ReadXml stays in the dataset.
            XMLGeoLoc.Tables(0).Constraints.Add("LastUsed", XMLGeoLoc.Tables(0).Columns(13), True)
        Catch ex As Exception
            ' Any failure while fetching, parsing or adding the constraint is logged with the
            ' product name and version, and the object is still constructed, possibly with an
            ' empty dataset.
            Dim ElogEx As New ErrorLogger()
            ElogEx.WriteToErrorLog(ex.ToString, ex.StackTrace.ToString(), Application.ProductName + " " + Application.ProductVersion)
        End Try
    End Sub
    ''' <summary>
    ''' Lets callers swap in a dataset loaded elsewhere; the getters assume it has at least one
    ''' table with a first row carrying the expected column names.
    ''' </summary>
    Public Property GetLocation() As DataSet
        Get
            Return XMLGeoLoc
        End Get
        Set(ByVal value As DataSet)
            XMLGeoLoc = value
        End Set
    End Property
    Public ReadOnly Property State() As String
        Get
            ' If there is no table or row, the column is missing, or the value is DBNull (which
            ' cannot convert to String), the empty Catch lets the getter end and return Nothing.
            Try
                Dim strState As String
                strState = XMLGeoLoc.Tables(0).Rows(0).Item("state")
                Return strState
            Catch ex As Exception

            End Try

        End Get
    End Property
    ''' <summary>
    ''' Reads the full state name and maps it to its two-letter code through GetStateAbbr; any name
    ''' that table does not list gives Nothing.
    ''' </summary>
    Public ReadOnly Property StateAbbrev() As String
        Get
            Try
                Dim strState As String
                strState = XMLGeoLoc.Tables(0).Rows(0).Item("state")
                strState = GetStateAbbr(strState)
                Return strState
            Catch ex As Exception

            End Try
        End Get
    End Property
    Public ReadOnly Property StateCode() As String
        Get
            Try
                Dim strState As String
                ' Returns the service's own state code column as is, whereas StateAbbrev derives
                ' its code locally from the state name.
                strState = XMLGeoLoc.Tables(0).Rows(0).Item("statecode")
                Return strState
            Catch ex As Exception

            End Try
        End Get
    End Property
    ''' <summary>
    ''' Unlike the state and coordinate getters, this one and the two country getters have no Try,
    ''' so a missing table, row or column, or a DBNull value, raises an exception to the caller.
    ''' </summary>
    Public ReadOnly Property City() As String
        Get
            Dim strCity As String = XMLGeoLoc.Tables(0).Rows(0).Item("city")
            Return strCity
        End Get
    End Property
    Public ReadOnly Property Country() As String
        Get
            Dim strCountry As String = XMLGeoLoc.Tables(0).Rows(0).Item("countryname")
            Return strCountry
        End Get
    End Property
    Public ReadOnly Property CountryAbbrev() As String
        Get
            Dim strCountry As String = XMLGeoLoc.Tables(0).Rows(0).Item("countrycode")
            Return strCountry
        End Get
    End Property
    Public ReadOnly Property IP() As String
        Get
            Try
                Dim strIP As String = XMLGeoLoc.Tables(0).Rows(0).Item("ip")
                Return strIP
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property
    Public ReadOnly Property Latitude() As String
        Get
            Try
                ' The coordinate comes back as text exactly as the service sent it, and callers
                ' must parse it themselves; on any failure Nothing is returned.
                Dim strLat As String = XMLGeoLoc.Tables(0).Rows(0).Item("lat")
                Return strLat
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property
    Public ReadOnly Property Longitude() As String
        Get
            Try
                Dim strLong As String = XMLGeoLoc.Tables(0).Rows(0).Item("lng")
                Return strLong
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property
    ''' <summary>
    ''' Compares case-insensitively by upper-casing the input, so "new york" and "New York" both
    ''' reach the NEW YORK case and return "NY".
    ''' </summary>
    Public Function GetStateAbbr(ByVal _state As String) As String
        Try
            Select Case UCase(_state)
                Case "ALABAMA"
                    Return "AL"
                Case "ALASKA"
                    Return "AK"
                Case "ARIZONA"
                    Return "AZ"
                Case "ARKANSAS"
                    Return "AR"
                Case "CALIFORNIA"
                    Return "CA"
                Case "COLORADO"
                    Return "CO"
                Case "CONNECTICUT"
                    Return "CT"
                Case "DELAWARE"
                    Return "DE"
                Case "FLORIDA"
                    Return "FL"
                Case "GEORGIA"
                    Return "GA"
                Case "HAWAII"
                    Return "HI"
                Case "IDAHO"
                    Return "ID"
                Case "ILLINOIS"
                    Return "IL"
                Case "INDIANA"
                    Return "IN"
                Case "IOWA"
                    Return "IA"
                Case "KANSAS"
                    Return "KS"
                Case "KENTUCKY"
                    Return "KY"
                Case "LOUISIANA"
                    Return "LA"
                Case "MAINE"
                    Return "ME"
                Case "MARYLAND"
                    Return "MD"
                Case "MASSACHUSETTS"
                    Return "MA"
                Case "MICHIGAN"
                    Return "MI"
                Case "MINNESOTA"
                    Return "MN"
                Case "MISSISSIPPI"
                    Return "MS"
                Case "MISSOURI"
                    Return "MO"
                Case "MONTANA"
                    Return "MT"
                Case "NEBRASKA"
                    Return "NE"
                Case "NEVADA"
                    Return "NV"
                Case "NEW HAMPSHIRE"
                    Return "NH"
                Case "NEW JERSEY"
                    Return "NJ"
                Case "NEW MEXICO"
                    Return "NM"
                Case "NEW YORK"
                    Return "NY"
                Case "NORTH CAROLINA"
                    Return "NC"
                Case "NORTH DAKOTA"
                    Return "ND"
                Case "OHIO"
                    Return "OH"
                Case "OKLAHOMA"
                    Return "OK"
                Case "OREGON"
                    Return "OR"
                Case "PENNSYLVANIA"
                    Return "PA"
                Case "RHODE ISLAND"
                    Return "RI"
                Case "SOUTH CAROLINA"
                    Return "SC"
                Case "SOUTH DAKOTA"
                    Return "SD"
                Case "TENNESSEE"
                    Return "TN"
                Case "TEXAS"
                    Return "TX"
                Case "UTAH"
                    Return "UT"
                Case "VERMONT"
                    Return "VT"
                Case "VIRGINIA"
                    Return "VA"
                Case "WASHINGTON"
                    Return "WA"
                Case "WEST VIRGINIA"
                    Return "WV"
                Case "WISCONSIN"
                    Return "WI"
                Case "WYOMING"
                    Return "WY"
                ' Names outside the fifty listed states, such as a province or "District of
                ' Columbia", match no case, leave the Select without a Return, and so the function
                ' returns Nothing.
                Case Else

            End Select
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
