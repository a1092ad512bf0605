''' <summary>
''' Loads banks, channels, ranges and ignored frequencies from the database into combo boxes and
''' shared tables, and provides the command and query helpers the rest of the program uses. Readers
''' that fill a combo box then select its first item. LeesGeselecteerdRange parses the item text
''' built by LeesRanges back into a range name, so the two formats must stay in step. Every routine
''' catches and discards its exceptions: the query helpers then return an empty or partial table,
''' and the command helpers do nothing.
''' </summary>
Module modReadDatabase

    ''' <summary>
    ''' Lists each distinct bank name in name order and selects the first one; with no banks,
    ''' setting SelectedIndex throws and the error is swallowed.
    ''' </summary>
    Public Sub LeesBanken(ByRef cmbCombobox As ComboBox)
        Dim oAdapt As System.Data.OleDb.OleDbDataAdapter
        Dim oDataRow As DataRow
        Dim oDataTable As New DataTable
        Dim strSQL As String
        Try
            strSQL = "SELECT distinct bankname from channels order by bankname"
            oAdapt = New System.Data.OleDb.OleDbDataAdapter(strSQL, myConnection)
            oAdapt.Fill(oDataTable)
            cmbCombobox.Items.Clear()
            For Each oDataRow In oDataTable.Rows
                cmbCombobox.Items.Add(oDataRow("bankname"))
            Next
            cmbCombobox.SelectedIndex = 0
            oAdapt.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the bank's unlocked channels with a nonzero frequency into the combo box and into
    ''' GlobdtScanBankKanalen, then appends the bank's priority channels to the table a second time.
    ''' Example: channels 1, 2 and 3 with 2 marked priority give table rows 1, 2, 3, 2, three combo
    ''' items and a priority count of 1. The combo box is typed Object, so its members are resolved
    ''' at run time.
    ''' </summary>
    Public Sub LeesKanalen(ByRef cmbCombobox As Object, ByVal strBanknaam As String)
        Dim oAdapt As System.Data.OleDb.OleDbDataAdapter
        Dim oKanalenTabel As New DataTable
        Dim oKanalenTabel_Priority1 As New DataTable
        Dim oDataRow As DataRow
        Dim strSQL As String
        Try
            strSQL = "SELECT * from channels where freq>0 and lockout=0 and bankname=? order by channel"
            oAdapt = New System.Data.OleDb.OleDbDataAdapter(strSQL, myConnection)
            ' A null bank name is sent as "". The ? marker binds by position, not by the @bankname
            ' name.
            oAdapt.SelectCommand.Parameters.AddWithValue("@bankname", If(strBanknaam, ""))
            oAdapt.Fill(oKanalenTabel)
            oAdapt.Dispose()
            ' Clone copies only the columns, so the shared table starts empty with the query's
            ' schema every time a bank is loaded.
            GlobdtScanBankKanalen = oKanalenTabel.Clone
            cmbCombobox.Items.Clear()
            For Each oDataRow In oKanalenTabel.Rows
                With cmbCombobox
                    .Items.Add(oDataRow("channel") & "  -  " & FormatFrequency(oDataRow.Item("freq")) & "  -  " & oDataRow.Item("freqdescription"))
                End With
                ' toevoegen aan dataview
                GlobdtScanBankKanalen.ImportRow(oDataRow)
            Next
            ' nu de prioritykanalen er achteraan plakken
            GloBdintPrioAantalKanalen = 0
            ' This is the same filter plus priority=1, so these rows are a subset of those already
            ' imported; they appear twice in the table but only once in the combo box.
            strSQL = "SELECT * from channels where freq>0 and lockout=0 and priority=1 and bankname=? order by channel"
            oAdapt = New System.Data.OleDb.OleDbDataAdapter(strSQL, myConnection)
            oAdapt.SelectCommand.Parameters.AddWithValue("@bankname", If(strBanknaam, ""))
            oAdapt.Fill(oKanalenTabel_Priority1)
            oAdapt.Dispose()

            For Each oDataRow In oKanalenTabel_Priority1.Rows
                GlobdtScanBankKanalen.ImportRow(oDataRow)
                GloBdintPrioAantalKanalen = GloBdintPrioAantalKanalen + 1
            Next
            cmbCombobox.SelectedIndex = 0
            cmbCombobox.update()
            oAdapt.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the shared ignore list by clearing its rows, applying the source schema and
    ''' refilling it. A failure at any step leaves the table cleared or only partly filled.
    ''' </summary>
    Public Sub LeesIgnoreFrequencies()
        Dim key(0) As System.Data.DataColumn
        Try
            Dim oAdapt As New System.Data.OleDb.OleDbDataAdapter("SELECT * from ignorefreqs order by freq", myConnection)
            GlobdtIgnoreFrequencies.Clear()
            oAdapt.FillSchema(GlobdtIgnoreFrequencies, SchemaType.Source)
            oAdapt.Fill(GlobdtIgnoreFrequencies)
            oAdapt.Dispose()
            ' The first column of the source table, whatever its name, becomes the key used by
            ' lookups such as Rows.Find.
            key(0) = GlobdtIgnoreFrequencies.Columns(0)
            GlobdtIgnoreFrequencies.PrimaryKey = key
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows each range as "name  -  low  -  high" in name order, which LeesGeselecteerdRange
    ''' relies on to find the name before the first "-".
    ''' </summary>
    Public Sub LeesRanges()
        Dim oAdapt As System.Data.OleDb.OleDbDataAdapter
        Dim oDataRow As DataRow
        Dim oDataTable As New DataTable
        Dim strSQL As String
        Try
            strSQL = "SELECT * from ranges order by rangename"
            oAdapt = New System.Data.OleDb.OleDbDataAdapter(strSQL, myConnection)
            oAdapt.Fill(oDataTable)
            frmMain.cmbRanges.Items.Clear()
            For Each oDataRow In oDataTable.Rows
                frmMain.cmbRanges.Items.Add(oDataRow("rangename") & "  -  " & FormatFrequency(oDataRow.Item("freqlo")) & "  -  " & FormatFrequency(oDataRow.Item("freqhi")))
            Next
            frmMain.cmbRanges.SelectedIndex = 0
            oAdapt.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the range named in the selected combo item and copies its low and high frequency,
    ''' mode and step into the scan globals. If nothing is selected or no row matches, the exception
    ''' is swallowed before any global changes.
    ''' </summary>
    Public Sub LeesGeselecteerdRange()
        Dim dtGeselecteerdRange As DataTable
        Dim strRangenaam() As String
        Dim strSelectieTekst As String
        Try
            strSelectieTekst = frmMain.cmbRanges.SelectedItem.ToString
            ' Element 0 is everything before the first "-", trimmed of the separator spaces, so a
            ' range name containing "-" is cut short.
            strRangenaam = strSelectieTekst.Split("-")
            dtGeselecteerdRange = DatabaseLeesDataTabel("SELECT * from ranges where rangename=?", Trim(strRangenaam(0)))
            GlobintFrequencyLo = dtGeselecteerdRange.Rows(0).Item("freqlo")
            GlobintFrequencyHi = dtGeselecteerdRange.Rows(0).Item("freqhi")
            GlobintMode = dtGeselecteerdRange.Rows(0).Item("mode")
            GlobintStepSize = dtGeselecteerdRange.Rows(0).Item("step")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs a statement without parameters on myConnection, which must already be open; any error,
    ''' including a closed connection, is discarded.
    ''' </summary>
    Sub DatabaseCommand(ByVal strSql As String)
        Try
            Dim oOleDbCommand As New System.Data.OleDb.OleDbCommand(strSql, myConnection)
            oOleDbCommand.ExecuteNonQuery()
            oOleDbCommand.Dispose()
            oOleDbCommand = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Sub DatabaseCommand(ByVal strSql As String, ByVal ParamArray arrParameters() As Object)
        Try
            Dim oOleDbCommand As New System.Data.OleDb.OleDbCommand(strSql, myConnection)
            For intIndex As Integer = 0 To arrParameters.Length - 1
                oOleDbCommand.Parameters.AddWithValue("@p" & intIndex, If(arrParameters(intIndex), ""))
            Next
            oOleDbCommand.ExecuteNonQuery()
            oOleDbCommand.Dispose()
            oOleDbCommand = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs a query on a new connection built from GlobstrConnstring. The returned table is never
    ''' Nothing; after an error it holds whatever was read so far, possibly no rows.
    ''' </summary>
    Function DatabaseLeesDataTabel(ByVal strSql As String) As DataTable
        Dim dtGeleverdeTabel As New DataTable
        Dim oOleDbAdapt As System.Data.OleDb.OleDbDataAdapter

        Try
            oOleDbAdapt = New System.Data.OleDb.OleDbDataAdapter(strSql, GlobstrConnstring)
            ' AddWithKey and FillSchema give the table the source's primary key, so a filled row
            ' whose key already exists updates that row instead of adding another.
            oOleDbAdapt.MissingSchemaAction = MissingSchemaAction.AddWithKey
            oOleDbAdapt.FillLoadOption = LoadOption.PreserveChanges
            oOleDbAdapt.FillSchema(dtGeleverdeTabel, SchemaType.Source)
            oOleDbAdapt.Fill(dtGeleverdeTabel)
            ' Null replacement runs only when a row exists, and only on row 0.
            If dtGeleverdeTabel.Rows.Count > 0 Then
                DatatabelInitialiseren(dtGeleverdeTabel)
            End If
        Catch ex As Exception

        End Try
        Return dtGeleverdeTabel
    End Function

    ''' <summary>
    ''' Works like the overload above, with the ? markers bound in order to the arguments and
    ''' Nothing sent as "".
    ''' </summary>
    Function DatabaseLeesDataTabel(ByVal strSql As String, ByVal ParamArray arrParameters() As Object) As DataTable
        Dim dtGeleverdeTabel As New DataTable
        Dim oOleDbAdapt As System.Data.OleDb.OleDbDataAdapter

        Try
            oOleDbAdapt = New System.Data.OleDb.OleDbDataAdapter(strSql, GlobstrConnstring)
            For intIndex As Integer = 0 To arrParameters.Length - 1
                oOleDbAdapt.SelectCommand.Parameters.AddWithValue("@p" & intIndex, If(arrParameters(intIndex), ""))
            Next
            oOleDbAdapt.MissingSchemaAction = MissingSchemaAction.AddWithKey
            oOleDbAdapt.FillLoadOption = LoadOption.PreserveChanges
            oOleDbAdapt.FillSchema(dtGeleverdeTabel, SchemaType.Source)
            oOleDbAdapt.Fill(dtGeleverdeTabel)
            If dtGeleverdeTabel.Rows.Count > 0 Then
                DatatabelInitialiseren(dtGeleverdeTabel)
            End If
        Catch ex As Exception

        End Try
        Return dtGeleverdeTabel
    End Function

    ''' <summary>
    ''' Replaces DBNull in row 0 only: dates become 31-12-1899 (whatever the culture), text
    ''' becomes "", Boolean becomes False and anything else becomes 0. Non-null text in row 0 is
    ''' trimmed. Later rows are left as read.
    ''' </summary>
    Private Function DatatabelInitialiseren(ByRef dtTabel As DataTable)
        Dim dtKolom As DataColumn
        For Each dtKolom In dtTabel.Columns
            If Convert.IsDBNull(dtTabel.Rows(0).Item(dtKolom.ColumnName)) Then
                If dtTabel.Columns(dtKolom.ColumnName).DataType Is Type.GetType("System.DateTime") Then
                    dtTabel.Rows(0).Item(dtKolom.ColumnName) = New DateTime(1899, 12, 31)
                ElseIf dtTabel.Columns(dtKolom.ColumnName).DataType Is Type.GetType("System.String") Then
                    dtTabel.Rows(0).Item(dtKolom.ColumnName) = ""
                ElseIf dtTabel.Columns(dtKolom.ColumnName).DataType Is Type.GetType("System.Boolean") Then
                    dtTabel.Rows(0).Item(dtKolom.ColumnName) = False
                Else
                    ' Any type not matched above, numeric columns included, receives 0, which the
                    ' column converts to its own type.
                    dtTabel.Rows(0).Item(dtKolom.ColumnName) = 0
                End If
            Else  ' trim strings
                If dtTabel.Columns(dtKolom.ColumnName).DataType Is Type.GetType("System.String") Then
                    dtTabel.Rows(0).Item(dtKolom.ColumnName) = Trim(dtTabel.Rows(0).Item(dtKolom.ColumnName))
                End If
            End If
        Next
        ' The table is changed in place and the same object is returned; the callers shown ignore
        ' the return value.
        Return dtTabel
    End Function

End Module
