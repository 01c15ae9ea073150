' Loads one settings record into shared global fields and a batch of queued records into
' module-level parallel arrays, building each query by joining resource strings with the caller's
' values. Both methods reset their targets before querying, so a query that returns no rows leaves
' empty strings and zeros rather than values from an earlier call. Each method opens a reader
' through DataAccess2.ServerRegistry.Database and passes the same connection and reader to
' CloseReader on both the success and the error path.
Imports System.Data.SqlClient
Imports NumberInputControl

Namespace App.DataAccess
Partial Module ReportBuilder





    ''' <summary>
    ''' Every matching row overwrites the same AppGlobals.GlobalState fields and Priority, so when
    ''' the query returns several rows the values from the last row read are the ones that remain.
    ''' </summary>
    Public Sub LoadSettings(ByVal settingKey As String, ByVal recordId As Long)
        Dim dr As SqlDataReader = Nothing
        Dim con As New SqlConnection
        Dim SQL As String
        ' All fields are cleared first, so callers see blanks and zeros when no row matches or
        ' when the reader fails before the first row.
        AppGlobals.GlobalState.SettingCode = ""
        AppGlobals.GlobalState.SettingName = ""

        AppGlobals.GlobalState.SettingText = ""
        AppGlobals.GlobalState.SettingDescription = ""
        AppGlobals.GlobalState.SettingId = 0
        AppGlobals.GlobalState.SettingValue1 = 0
        AppGlobals.GlobalState.SettingValue2 = 0
        AppGlobals.GlobalState.SettingValue3 = 0
        AppGlobals.GlobalState.SettingValue4 = 0
        AppGlobals.GlobalState.SettingValue5 = 0
        AppGlobals.GlobalState.SettingValue6 = 0
        AppGlobals.GlobalState.SettingValue7 = 0
        AppGlobals.GlobalState.SettingValue8 = 0
        AppGlobals.GlobalState.SettingValue9 = 0
        AppGlobals.GlobalState.SettingValue10 = 0
        AppGlobals.GlobalState.SettingValue11 = 0
        SQL = StringTable.StringTable.GetResourceString(128082)
        SQL = SQL & StringTable.StringTable.GetResourceString(128370)
        SQL = SQL & StringTable.StringTable.GetResourceString(128606)
        SQL = SQL & StringTable.StringTable.GetResourceString(128840)
        SQL = SQL & StringTable.StringTable.GetResourceString(128932)
        SQL = SQL & StringTable.StringTable.GetResourceString(129004)
        SQL = SQL & StringTable.StringTable.GetResourceString(129088)
        SQL = SQL & StringTable.StringTable.GetResourceString(129170)
        ' recordId is inserted as its plain Long text, while single quotes in settingKey are
        ' doubled so the key stays inside its SQL literal, for example ab'c becomes ab''c.
        SQL = SQL & StringTable.StringTable.GetResourceString(129220) & recordId & StringTable.StringTable.GetResourceString(129254) & Replace(settingKey, "'", "''") & StringTable.StringTable.GetResourceString(129284)

        Try
            DataAccess2.ServerRegistry.Database.GetReader(con, SQL, dr)

            Do While dr.Read

                AppGlobals.GlobalState.SettingName = dr(StringTable.StringTable.GetResourceString(129304))

                AppGlobals.GlobalState.SettingDescription = dr(StringTable.StringTable.GetResourceString(129316))

                ' Each numeric column is appended to a resource string and passed to Val, which
                ' returns a Double instead of throwing on non-numeric text; the result is then
                ' converted to the type of the target field.
                AppGlobals.GlobalState.SettingValue1 = Val(CStr(StringTable.StringTable.GetResourceString(129334)) & dr(StringTable.StringTable.GetResourceString(129340)))

                AppGlobals.GlobalState.SettingValue2 = Val(CStr(StringTable.StringTable.GetResourceString(129358)) & dr(StringTable.StringTable.GetResourceString(129364)))

                AppGlobals.GlobalState.SettingValue4 = Val(CStr(StringTable.StringTable.GetResourceString(129382)) & dr(StringTable.StringTable.GetResourceString(129388)))

                AppGlobals.GlobalState.SettingValue5 = Val(CStr(StringTable.StringTable.GetResourceString(129412)) & dr(StringTable.StringTable.GetResourceString(129418)))

                AppGlobals.GlobalState.SettingValue6 = Val(CStr(StringTable.StringTable.GetResourceString(129438)) & dr(StringTable.StringTable.GetResourceString(129444)))

                AppGlobals.GlobalState.SettingValue8 = Val(CStr(StringTable.StringTable.GetResourceString(129464)) & dr(StringTable.StringTable.GetResourceString(129470)))

                AppGlobals.GlobalState.SettingValue9 = Val(CStr(StringTable.StringTable.GetResourceString(129496)) & dr(StringTable.StringTable.GetResourceString(129502)))

                AppGlobals.GlobalState.SettingValue10 = Val(CStr(StringTable.StringTable.GetResourceString(129518)) & dr(StringTable.StringTable.GetResourceString(129524)))

                AppGlobals.GlobalState.SettingValue11 = Val(CStr(StringTable.StringTable.GetResourceString(129540)) & dr(StringTable.StringTable.GetResourceString(129546)))

                AppGlobals.GlobalState.SettingId = Val(CStr(StringTable.StringTable.GetResourceString(129566)) & dr(StringTable.StringTable.GetResourceString(129572)))

                'start chg 27dec2015
                Priority = Val(CStr(StringTable.StringTable.GetResourceString(129586)) & dr(StringTable.StringTable.GetResourceString(129592)))
                'end chg 27dec2015

                AppGlobals.GlobalState.SettingText = dr(StringTable.StringTable.GetResourceString(129618))
                AppGlobals.GlobalState.SettingValue3 = Val(CStr(StringTable.StringTable.GetResourceString(129634)) & dr(StringTable.StringTable.GetResourceString(129640)))
                AppGlobals.GlobalState.SettingValue7 = Val(CStr(StringTable.StringTable.GetResourceString(129662)) & dr(StringTable.StringTable.GetResourceString(129668)))
                AppGlobals.GlobalState.SettingCode = dr(StringTable.StringTable.GetResourceString(129292))

            Loop
            ' Closing is repeated in the Catch block because an exception skips this line, and the
            ' connection and reader must still be released there.
            DataAccess2.ServerRegistry.Database.CloseReader(con, dr)
        Catch ex As Exception
            ' The error reaches the user only as a message box; fields assigned before the failure
            ' keep their new values, and the rest keep the values set by the reset above.
            MessageBox.Show(ex.Message)
            DataAccess2.ServerRegistry.Database.CloseReader(con, dr)

        End Try

    End Sub
    'end 1jan2014

    'start 21aug2014
    Public Sub LoadRecords(ByVal firstKey As String, ByVal secondKey As String, ByVal thirdKey As String)
        ' LoadRecords matches three quote-doubled keys and the current time, then stores one row
        ' per array slot, with QueuedCount ending as the number of rows read.
        Dim dr As SqlDataReader = Nothing
        Dim con As New SqlConnection

        '   current time
        Dim CurTime As Date = Format(Now, StringTable.StringTable.GetResourceString(129688))

        Dim SQL As String
        Dim I As Integer

        ' Indices 0 through 50 of all seven arrays are cleared; slot 0 is reset but never filled,
        ' because QueuedCount is incremented before each store.
        For I = 0 To 50
            Codes(I) = ""
            ReportSources(I) = ""
            Categories(I) = ""
            TargetCodes(I) = ""
            Flags(I) = ""
            ReportTimestamps(I) = 0
            Offsets(I) = 0
        Next I

        'start 19aug2014
        QueuedCount = 0
        'end 19aug2014

        SQL = StringTable.StringTable.GetResourceString(129712)
        SQL = SQL & StringTable.StringTable.GetResourceString(129872)
        SQL = SQL & StringTable.StringTable.GetResourceString(129894)
        SQL = SQL & StringTable.StringTable.GetResourceString(129968) & _
                Replace(firstKey, "'", "''") & StringTable.StringTable.GetResourceString(130000)
        ' secondKey and thirdKey get the same quote doubling as firstKey, so an apostrophe in any
        ' key cannot end its literal early.
        SQL = SQL & StringTable.StringTable.GetResourceString(130008) & _
                Replace(secondKey, "'", "''") & StringTable.StringTable.GetResourceString(130038) & _
                Replace(thirdKey, "'", "''") & StringTable.StringTable.GetResourceString(130070)
        SQL = SQL & StringTable.StringTable.GetResourceString(130084)
        ' CurTime is Now formatted with a resource pattern and implicitly converted back to a
        ' Date, so any part the pattern leaves out is lost; the resulting value is inserted into
        ' the query twice as text.
        SQL = SQL & StringTable.StringTable.GetResourceString(130124) & _
                CurTime & StringTable.StringTable.GetResourceString(130160) & _
                CurTime & StringTable.StringTable.GetResourceString(130200)
        SQL = SQL & StringTable.StringTable.GetResourceString(130214)
        SQL = SQL & StringTable.StringTable.GetResourceString(130296)

        Try

            DataAccess2.ServerRegistry.Database.GetReader(con, SQL, dr)
            Do While dr.Read
                ' Because of the pre-increment, the first row lands at index 1, and after three
                ' rows QueuedCount is 3 with data in indices 1 to 3.
                QueuedCount = QueuedCount + 1
                Codes(QueuedCount) = dr(StringTable.StringTable.GetResourceString(130446))
                ReportSources(QueuedCount) = dr(StringTable.StringTable.GetResourceString(130458))
                Categories(QueuedCount) = dr(StringTable.StringTable.GetResourceString(130470))
                TargetCodes(QueuedCount) = dr(StringTable.StringTable.GetResourceString(130478))
                ' As in LoadSettings, the numeric columns go through Val after concatenation, so
                ' non-numeric text is converted without raising an error.
                ReportTimestamps(QueuedCount) = Val(CStr(StringTable.StringTable.GetResourceString(130492)) & dr(StringTable.StringTable.GetResourceString(130498)))
                Offsets(QueuedCount) = Val(CStr(StringTable.StringTable.GetResourceString(130510)) & dr(StringTable.StringTable.GetResourceString(130516)))
                Flags(QueuedCount) = dr(StringTable.StringTable.GetResourceString(130530))
            Loop

            DataAccess2.ServerRegistry.Database.CloseReader(con, dr)
        Catch ex As Exception
            ' Unlike LoadSettings, a failure here shows no message; it only writes a log entry
            ' that includes the current DatabaseName, and the arrays and QueuedCount keep any rows
            ' read before the error.
            DataAccess2.ServerRegistry.Database.CloseReader(con, dr)
            App.Configuration.RecordLoader.InsertLogEntry(StringTable.StringTable.GetResourceString(130544), StringTable.StringTable.GetResourceString(130560), AppGlobals.GlobalState.DatabaseName, StringTable.StringTable.GetResourceString(130592), 0, StringTable.StringTable.GetResourceString(130608))

        End Try
    End Sub
    'end 21aug2014

End Module
End Namespace
