' Reads and edits location rows (region, country, state, city and tax settings) in a Countries
' table, and looks up zip, state and tax data through other tables and stored procedures. Callers
' set the Selected* values first. Those values feed the cascading List* queries and SetIdentity,
' and they are never written to the database. The row-bound properties such as Region or City each
' run the Identity getter and then read or update that one Countries row, so the ID stored by
' Construct or the Identity setter must name an existing row. Most members let the data adapter
' open and close the shared connection, while Construct, delete and GetStateAbbr open it
' explicitly and close it when done.
Imports System.Data
Imports System.Data.SqlClient

Public Class Location
    ''' <summary>
    ''' The four Selected* fields hold filter values in memory only; the List* queries and
    ''' SetIdentity read them, and an unset one is sent as an empty string rather than NULL.
    ''' </summary>
    Private _SelectedRegion As String
    Private _SelectedCountry As String
    Private _SelectedState As String
    Private _SelectedCity As String
    ''' <summary>
    ''' Holds the row key as text, because the Identity setter stores it here and the Identity
    ''' getter joins it into its query.
    ''' </summary>
    Private _ID As String
    ''' <summary>
    ''' An in-memory flag set by GetTaxRateByZip from the States table, separate from the
    ''' ShippingTaxed property, which reads and writes the Countries row.
    ''' </summary>
    Private _ShippingTaxed As Boolean
    ''' <summary>
    ''' The caller supplies this connection and every query shares it; the class opens and closes it
    ''' but never disposes it.
    ''' </summary>
    Protected ActiveConnection As SqlConnection
    Protected ActiveUser As String
    Protected ActiveHost As String
    Public Sub New(User As String, IP As String, Connection As SqlConnection)
        ActiveUser = User
        ActiveHost = IP
        ActiveConnection = Connection
    End Sub
    ''' <summary>
    ''' Runs wsp_AddLocation for the current host and stores the returned scalar through the
    ''' Identity setter, so the row-bound properties then refer to the new row. The connection must
    ''' be closed on entry, since Open on an open connection throws; the Catch then closes it and
    ''' returns False. Any failure, including a returned value that can't convert to Integer, gives
    ''' False.
    ''' </summary>
    Function Construct() As Boolean
        Try
            Dim cmmd As New SqlCommand("wsp_AddLocation", ActiveConnection)
            cmmd.CommandType = CommandType.StoredProcedure
            cmmd.Parameters.Add("@hostname", SqlDbType.NVarChar).Value = ActiveHost
            ActiveConnection.Open()
            ' Assigning goes through the Identity setter, which only keeps the value in _ID; the
            ' row is not read back here.
            Identity = cmmd.ExecuteScalar()
            ActiveConnection.Close()
            Return True
        Catch ex As Exception
            ActiveConnection.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The Identity getter runs before the connection is opened, so the stored ID must match a
    ''' Countries row. Only SqlException is caught, so other errors, such as an empty lookup making
    ''' Rows(0) throw, reach the caller.
    ''' </summary>
    Public Function delete() As Boolean
        Try
            Dim cmmd As New SqlCommand("wsp_DeleteLocation", ActiveConnection)
            cmmd.CommandType = CommandType.StoredProcedure
            cmmd.Parameters.Add("@Identity", SqlDbType.Int).Value = Identity
            ActiveConnection.Open()
            cmmd.ExecuteNonQuery()
            ActiveConnection.Close()
            Return True
        Catch ex As SqlException
            ActiveConnection.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies the state_name of the States row with this abbreviation into SelectedState, which
    ''' ListCities and SetIdentity filter on. When nothing matches, Rows(0) throws, the method
    ''' returns False and SelectedState keeps its old value.
    ''' </summary>
    Public Function SetStateName(Abbr As String) As Boolean
        Try
            Dim twwaDetailDS As DataSet = New DataSet
            Dim twwaDetailDA As SqlDataAdapter = New SqlDataAdapter("select * from States WHERE StateAbbr=@abbr", ActiveConnection)
            ' A Nothing abbreviation is sent as an empty string, so the parameter always carries a
            ' value.
            twwaDetailDA.SelectCommand.Parameters.AddWithValue("@abbr", If(Abbr, String.Empty))
            twwaDetailDA.Fill(twwaDetailDS, "states")
            SelectedState = twwaDetailDS.Tables(0).Rows(0)("state_name")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Setting a new region leaves the country, state and city chosen under the earlier region in
    ''' place.
    ''' </summary>
    Public Property SelectedRegion() As String
        Get
            Return _SelectedRegion
        End Get
        Set(ByVal value As String)
            _SelectedRegion = value
        End Set
    End Property
    Public Property SelectedCountry() As String
        Get
            Return _SelectedCountry
        End Get
        Set(ByVal value As String)
            _SelectedCountry = value
        End Set
    End Property
    Public Property SelectedState() As String
        Get
            Return _SelectedState
        End Get
        Set(ByVal value As String)
            _SelectedState = value
        End Set
    End Property
    Public Property SelectedCity() As String
        Get
            Return _SelectedCity
        End Get
        Set(ByVal value As String)
            _SelectedCity = value
        End Set
    End Property
    ''' <summary>
    ''' Holds whatever the last GetTaxRateByZip call read, so read it right after that call, before
    ''' another lookup overwrites it.
    ''' </summary>
    Public Property ShippingIsTaxed() As Boolean
        Get
            Return _ShippingTaxed
        End Get
        Set(ByVal value As Boolean)
            _ShippingTaxed = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored procedure's result for one zip code, or Nothing on failure, so callers
    ''' must check for Nothing before reading Tables.
    ''' </summary>
    Public Function GetCityAndStateByZip(ByVal _zip As String) As DataSet
        Try

            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter
            Dim cmd As SqlCommand = New SqlCommand("spcGetZipByCode", ActiveConnection)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@theZipCode", SqlDbType.NVarChar).Value = _zip
            da.SelectCommand = cmd
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as the zip lookup: one NVarChar parameter, the procedure's tables in a new
    ''' DataSet, and Nothing on any error.
    ''' </summary>
    Public Function GetCountyByState(ByVal _state As String) As DataSet
        Try

            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter
            Dim cmd As SqlCommand = New SqlCommand("spcGetCityByState", ActiveConnection)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@state_code", SqlDbType.NVarChar).Value = _state
            da.SelectCommand = cmd
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Passes both the state code and the county; either argument left as Nothing is handed to the
    ''' parameter as it stands.
    ''' </summary>
    Public Function GetZipbyCounty(ByVal _state As String, _county As String) As DataSet
        Try

            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter
            Dim cmd As SqlCommand = New SqlCommand("spcGetZipByStateCounty", ActiveConnection)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@state_code", SqlDbType.NVarChar).Value = _state
            cmd.Parameters.Add("@County", SqlDbType.NVarChar).Value = _county
            da.SelectCommand = cmd
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Being the Default property, it is what loc(zip) calls. It reads the Zip row's StateCode,
    ''' then fetches the States row with that code and returns its state_code. For example, a zip
    ''' with StateCode TX returns TX only if States also has a TX row. A missing row in either table
    ''' throws, because nothing here is caught.
    ''' </summary>
    Default ReadOnly Property GetStatebyZip(ByVal _ZipCode As String) As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("select * from Zip WHERE ZipCode=@zip", ActiveConnection)
            da.SelectCommand.Parameters.AddWithValue("@zip", If(_ZipCode, String.Empty))
            da.Fill(ds, "zip")
            Dim ZipStatecode As String = ds.Tables(0).Rows(0)("StateCode")

            Dim sds As DataSet = New DataSet
            Dim sda As SqlDataAdapter = New SqlDataAdapter("select * from States WHERE state_code=@statecode", ActiveConnection)
            sda.SelectCommand.Parameters.AddWithValue("@statecode", If(ZipStatecode, String.Empty))
            sda.Fill(sds, "States")

            Return sds.Tables(0).Rows(0)("state_code")
        End Get
    End Property
    ''' <summary>
    ''' Resolves the zip to a state code, reads that States row, sets ShippingIsTaxed from
    ''' sales_tax_shipping and returns sales_tax_rate as a Decimal. Any failure in the lookups, or a
    ''' rate that can't convert, returns 0, the same value a real zero rate gives. A failure before
    ''' the flag is assigned leaves ShippingIsTaxed as it was.
    ''' </summary>
    ReadOnly Property GetTaxRateByZip(ByVal ZipCode As String) As Decimal
        Get
            Try
                ' Calls the Default property by name; for an unknown zip it throws instead of
                ' returning Nothing, and the outer Catch turns that into 0.
                Dim ZipStateCode As String = GetStatebyZip(ZipCode)

                Dim sds As DataSet = New DataSet
                Dim sda As SqlDataAdapter = New SqlDataAdapter("select * from States WHERE state_code=@statecode", ActiveConnection)
                sda.SelectCommand.Parameters.AddWithValue("@statecode", If(ZipStateCode, String.Empty))
                sda.Fill(sds, "state_meta")
                Dim sdr As DataRow = sds.Tables(0).Rows(0)

                Try
                    ShippingIsTaxed = sdr("sales_tax_shipping")
                Catch ex As Exception
                    ' A column that can't convert to Boolean (NULL) means shipping is not taxed,
                    ' rather than the flag an earlier zip left.
                    ShippingIsTaxed = False
                End Try
                Return sdr("sales_tax_rate")
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Lists the distinct regions over every Countries row, unfiltered; the chosen region goes into
    ''' SelectedRegion for the next step.
    ''' </summary>
    ReadOnly Property ListAllRegions() As DataSet
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT region FROM Countries",
                    ActiveConnection)
            da.Fill(ds, "regions")
            Return ds
        End Get
    End Property

    ''' <summary>
    ''' Lists countries across all regions and ignores SelectedRegion; ListCountries gives the
    ''' filtered list.
    ''' </summary>
    ReadOnly Property ListAllCountries() As DataSet
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT Country FROM Countries",
                    ActiveConnection)
            da.Fill(ds, "Countries")
            Return ds
        End Get
    End Property
    ''' <summary>
    ''' Lists the countries within SelectedRegion. An empty-string region never matches rows whose
    ''' region is NULL.
    ''' </summary>
    ReadOnly Property ListCountries() As DataSet
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT Country FROM Countries WHERE region=@region",
                    ActiveConnection)
            da.SelectCommand.Parameters.AddWithValue("@region", If(SelectedRegion, String.Empty))
            da.Fill(ds, "Countries")
            Return ds
        End Get
    End Property
    ''' <summary>
    ''' Needs SelectedRegion and SelectedCountry set first; Order By 1 sorts on the only selected
    ''' column, state.
    ''' </summary>
    ReadOnly Property ListStates() As DataSet
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT state FROM Countries " & _
                   "WHERE region=@region AND Country=@country" & _
                   " Order By 1 ASC",
                   ActiveConnection)
            da.SelectCommand.Parameters.AddWithValue("@region", If(SelectedRegion, String.Empty))
            da.SelectCommand.Parameters.AddWithValue("@country", If(SelectedCountry, String.Empty))
            da.Fill(ds, "States")
            Return ds
        End Get
    End Property
    ''' <summary>
    ''' Filters on region and state but not on country, so one state name used in two countries of a
    ''' region returns both abbreviations.
    ''' </summary>
    ReadOnly Property ListStateAbbreviations() As DataSet
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT Stateabbr FROM Countries " & _
                   "WHERE region=@region AND state=@state" & _
                   " Order By 1 ASC",
                   ActiveConnection)
            da.SelectCommand.Parameters.AddWithValue("@region", If(SelectedRegion, String.Empty))
            da.SelectCommand.Parameters.AddWithValue("@state", If(SelectedState, String.Empty))
            da.Fill(ds, "Countries")
            Return ds
        End Get
    End Property
    ReadOnly Property LocationsFiltered(_region As String, _country As String, _state As String, _city As String) As DataSet
        Get
            Try
                Dim ds As DataSet = New DataSet
                Dim da As SqlDataAdapter = New SqlDataAdapter
                Dim cmd As SqlCommand = New SqlCommand("SELECT * FROM Countries WHERE 1=1", ActiveConnection)
                cmd.CommandType = CommandType.Text
                ' A Nothing argument adds no parameter and no filter at all, rather than an empty
                ' one.
                If _region IsNot Nothing Then
                    cmd.Parameters.Add("@region", SqlDbType.NVarChar).Value = _region
                    cmd.CommandText &= " AND region=@region"
                End If
                If _country IsNot Nothing Then
                    cmd.Parameters.Add("@country", SqlDbType.NVarChar).Value = _country
                    cmd.CommandText &= " AND Country=@country"
                End If
                If _state IsNot Nothing Then
                    cmd.Parameters.Add("@state", SqlDbType.NVarChar).Value = _state
                    cmd.CommandText &= " AND State=@state"
                End If
                If _city IsNot Nothing Then
                    cmd.Parameters.Add("@city", SqlDbType.NVarChar).Value = _city
                    cmd.CommandText &= " AND city=@city"
                End If

                da.SelectCommand = cmd
                da.Fill(ds)
                Return ds
            Catch ex As Exception
                Return Nothing
            End Try

        End Get
    End Property

    ''' <summary>
    ''' The last step of the cascade: it needs region, country and state selected and returns their
    ''' distinct cities in sorted order.
    ''' </summary>
    ReadOnly Property ListCities() As DataSet
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT city FROM Countries " & _
                   "WHERE region=@region AND Country=@country" & _
                   " AND State=@state Order By 1 ASC",
                   ActiveConnection)
            da.SelectCommand.Parameters.AddWithValue("@region", If(SelectedRegion, String.Empty))
            da.SelectCommand.Parameters.AddWithValue("@country", If(SelectedCountry, String.Empty))
            da.SelectCommand.Parameters.AddWithValue("@state", If(SelectedState, String.Empty))
            da.Fill(ds, "Countries")
            Return ds
        End Get
    End Property
    ''' <summary>
    ''' The setter only stores the number. The getter re-reads the Countries row with that ID and
    ''' returns its ID column, so each read is a query and throws when no row matches. A NULL ID
    ''' comes back as 0, since Nothing converts to 0 for Integer.
    ''' </summary>
    Public Property Identity As Integer
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT * FROM Countries WHERE ID=" & _ID & " ", ActiveConnection)
            ' AddWithKey makes Fill load the table's key and column schema along with the data.
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the ID of the first Countries row whose region, country, state and city equal the
    ''' four Selected* values. The result is not stored, so assign it to Identity before using the
    ''' row-bound properties. No match throws.
    ''' </summary>
    Function SetIdentity() As Integer
        Dim ds As DataSet = New DataSet
        Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT * FROM Countries WHERE region=@region" & _
                                                      " AND Country=@country" & _
                                                      " AND State=@state" & _
                                                      " AND city=@city" _
                                                      , ActiveConnection)
        da.SelectCommand.Parameters.AddWithValue("@region", If(SelectedRegion, String.Empty))
        da.SelectCommand.Parameters.AddWithValue("@country", If(SelectedCountry, String.Empty))
        da.SelectCommand.Parameters.AddWithValue("@state", If(SelectedState, String.Empty))
        da.SelectCommand.Parameters.AddWithValue("@city", If(SelectedCity, String.Empty))
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        da.Fill(ds)
        Dim dr As DataRow = ds.Tables(0).Rows(0)
        Return IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
    End Function
    ''' <summary>
    ''' Maps an abbreviation to the state name stored beside it in Countries, or returns Nothing
    ''' when there is no row, the column is NULL or the query fails.
    ''' </summary>
    Function GetStateAbbr(_stateabbr As String) As String
        Try
            ' Fill leaves an already open connection open, so it is opened here and closed below
            ' on both paths, even when the caller had opened it.
            If ActiveConnection.State = ConnectionState.Closed Then
                ActiveConnection.Open()
            End If

            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT DISTINCT state FROM Countries WHERE Stateabbr=@stateabbr", ActiveConnection)
            da.SelectCommand.Parameters.AddWithValue("@stateabbr", If(_stateabbr, String.Empty))
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)

            Dim state As String = IIf(IsDBNull(ds.Tables(0).Rows(0)("state")), Nothing, ds.Tables(0).Rows(0)("state"))

            ActiveConnection.Close()
            Return state
        Catch ex As Exception
            ActiveConnection.Close()
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Region, Country, State, City, StateAbbreviation, StateTaxRate and ShippingTaxed share one
    ''' pattern. The getter reads one column of the row Identity names and returns NULL as Nothing;
    ''' the setter loads that column, changes it and calls Update. Every access first runs the
    ''' Identity getter's own query.
    ''' </summary>
    Public Property Region() As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT region FROM Countries WHERE ID=" & Identity & " ", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("region")), Nothing, dr("region"))
        End Get
        Set(ByVal value As String)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT region FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            ' The builder attaches to da and derives the write command from the SELECT when Update
            ' runs; nothing reaches the database before that call.
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("region") = value
            da.Update(ds, "Countries")
        End Set
    End Property
    Public Property Country() As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT country FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("country")), Nothing, dr("country"))
        End Get
        Set(ByVal value As String)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT country FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("country") = value
            da.Update(ds, "Countries")
        End Set
    End Property
    Public Property State() As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT state FROM Countries WHERE ID=" & Identity & " ", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("state")), Nothing, dr("state"))
        End Get
        Set(ByVal value As String)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT state FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("state") = value
            da.Update(ds, "Countries")
        End Set
    End Property
    Public Property City() As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT city FROM Countries WHERE ID=" & Identity & " ", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("city")), Nothing, dr("city"))
        End Get
        Set(ByVal value As String)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT city FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("city") = value
            da.Update(ds, "Countries")
        End Set
    End Property
    ''' <summary>
    ''' The row is read as stateabbr while the query names Stateabbr; DataRow column lookup ignores
    ''' case when only one column matches.
    ''' </summary>
    Public Property StateAbbreviation() As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT Stateabbr FROM Countries WHERE ID=" & Identity & " ", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("stateabbr")), Nothing, dr("stateabbr"))
        End Get
        Set(ByVal value As String)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT stateabbr FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("stateabbr") = value
            da.Update(ds, "Countries")
        End Set
    End Property
    ''' <summary>
    ''' Typed String while it reads Tax_rate. Assigning the text to the row converts it to the
    ''' column's loaded type, and text that can't convert throws at that assignment.
    ''' </summary>
    Public Property StateTaxRate() As String
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT Tax_rate FROM Countries WHERE ID=" & Identity & " ", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("tax_rate")), Nothing, dr("tax_rate"))
        End Get
        Set(ByVal value As String)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT Tax_rate FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("tax_rate") = value
            da.Update(ds, "Countries")
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes Countries.tax_shipping for the current row, unlike ShippingIsTaxed, which
    ''' only lives in memory. A NULL comes back as False, because Nothing converts to False for
    ''' Boolean.
    ''' </summary>
    Public Property ShippingTaxed() As Boolean
        Get
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT Tax_shipping FROM Countries WHERE ID=" & Identity & " ", ActiveConnection)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds)
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            Return IIf(IsDBNull(dr("tax_shipping")), Nothing, dr("tax_shipping"))
        End Get
        Set(ByVal value As Boolean)
            Dim ds As DataSet = New DataSet
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT Tax_shipping FROM Countries WHERE ID=" & Identity & "", ActiveConnection)
            Dim cb As SqlCommandBuilder = New SqlCommandBuilder(da)
            da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            da.Fill(ds, "Countries")
            ds.Tables(0).Rows(0)("tax_shipping") = value
            da.Update(ds, "Countries")
        End Set
    End Property

End Class
