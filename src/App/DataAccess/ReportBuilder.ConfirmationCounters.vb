' Looks up confirmation counters for a send reference in the CONFIRMFR, REQ_RECFR and ConfirmMsg
' tables and hands them back through ByRef parameters. Each method builds its SQL by
' concatenation, limiting CONFIRMFR and REQ_RECFR rows to those whose Sender is
' GlobalState.DatabaseName. It then opens a reader through ServerRegistry.Server01.GetReader on a
' new SqlConnection, reads only the first row and closes it with CloseReader. An output that is
' read is zeroed beforehand, so a missing row yields 0. LoadCounters also updates the shared
' GlobalState.OldCONFR_FRID and GmsgCount, so calling it changes state that other code sees.
Imports System.Data.SqlClient
Imports AppGlobals
Imports AppSettings
Imports DataAccess2

Namespace App.DataAccess
Partial Module ReportBuilder
    ''' <summary>
    ''' Sets CONFR_ID to the CONFIRM_FRID of a status 'I' CONFIRMFR row for SENDFR_ID, leaving out
    ''' rows whose CONFIRM_FRID is 1. Only when GlobalState.m_isDebug is True does it also set
    ''' RevFrID, from the REQ_RECFR row matching the SENDFR_ID and RevFr_ID pair. The query text is
    ''' the same in both RetryCount branches.
    ''' </summary>
    Public Sub LoadCounters(ByRef CONFR_ID As Long _
              , ByVal SENDFR_ID As String _
              , ByVal RevFr_ID As String _
              , ByRef RevFrID As Long)

        If Defaults.RetryCount = 1 Then
        End If


        Dim DR As SqlDataReader = Nothing
        Dim Selsql As String
        Dim Readn As Integer
        Dim DBWriterT As New SqlConnection

        ' From here on, any statement that raises an error is skipped and execution goes on with
        ' the next one, so no error reaches the caller.
        On Error Resume Next
        Readn = 0
        Selsql = ""

        If Defaults.RetryCount = 1 Then
            ' Replace doubles single quotes, so a value such as ab'c becomes the literal 'ab''c'
            ' inside the SQL text.
            Selsql = "SELECT *  FROM CONFIRMFR " + _
              "where CONFIRM_FRID <> 1 and SEND_FRID = '" & Replace(SENDFR_ID, "'", "''") & "'"
            Selsql = Selsql & " and ( "
            Selsql = Selsql & " Sender = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' )"
            Selsql = Selsql & " and STATUS = 'I' "

            ' Zeroed before the read, so CONFR_ID stays 0 when no row matches.
            CONFR_ID = 0
            ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)
            If DR.Read Then
                CONFR_ID = DR.Item("CONFIRM_FRID")
            End If
            ServerRegistry.Server01.CloseReader(DBWriterT, DR)

            ' RevFrID is written only on this path; otherwise it keeps the value the caller passed
            ' in.
            If GlobalState.m_isDebug = True Then
                Selsql = ""
                Selsql = "SELECT *  FROM REQ_RECFR " + _
                                              "where RECFR_REFNO = '" & Replace(SENDFR_ID, "'", "''") & "'"
                Selsql = Selsql & " and REQFR_REFNO = '" & Replace(RevFr_ID, "'", "''") & "'"
                Selsql = Selsql & " and Sender= '" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                Selsql = Selsql & " and STATUS = 'I' "
                RevFrID = 0
                ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)
                If DR.Read Then
                    RevFrID = DR.Item("REQRECFR_REFNO")
                End If
                ServerRegistry.Server01.CloseReader(DBWriterT, DR)
            End If

        Else
            Selsql = "SELECT *  FROM CONFIRMFR " + _
                                          "where CONFIRM_FRID <> 1 and SEND_FRID = '" & Replace(SENDFR_ID, "'", "''") & "'"
            Selsql = Selsql & " and ( "
            Selsql = Selsql & " Sender = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' )"
            Selsql = Selsql & " and STATUS = 'I' "
            CONFR_ID = 0
            ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)
            If DR.Read Then
                CONFR_ID = DR.Item("CONFIRM_FRID")
            End If
            ServerRegistry.Server01.CloseReader(DBWriterT, DR)

            If GlobalState.m_isDebug = True Then
                Selsql = ""
                Selsql = "SELECT *  FROM REQ_RECFR " + _
                    "where RECFR_REFNO = '" & Replace(SENDFR_ID, "'", "''") & "'"
                Selsql = Selsql & " and REQFR_REFNO ='" & Replace(RevFr_ID, "'", "''") & "'"
                Selsql = Selsql & " and Sender= '" & Replace(GlobalState.DatabaseName, "'", "''") & "'"
                Selsql = Selsql & " and STATUS = 'I' "
                RevFrID = 0

                ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)

                If DR.Read Then
                    RevFrID = DR.Item("REQRECFR_REFNO")
                End If
                ServerRegistry.Server01.CloseReader(DBWriterT, DR)
            End If
        End If

        ' GmsgCount grows only when CONFR_ID differs from the value kept from the previous call
        ' and Defaults.WindowWidth is 1. For example, a previous 5 and a current 7 store 7 and add
        ' 1, while a repeat call with 7 changes nothing. A drop to 0 when no row matches also
        ' counts as a change.
        If GlobalState.OldCONFR_FRID <> CONFR_ID Then
            GlobalState.OldCONFR_FRID = CONFR_ID
            If Defaults.WindowWidth = 1 Then
                GlobalState.GmsgCount = GlobalState.GmsgCount + 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the ConfirmMsg row whose Message_ID is SendMsg. When RetryCount is 1 it returns
    ''' RevFr_ID and CONFIRM_FRID separately, plus their difference in CONFRID. Otherwise CONFRID
    ''' gets RevFr_ID alone, and the other two outputs keep the caller's values.
    ''' </summary>
    Public Sub ReadDifference(ByRef CONFRID As Long _
             , ByRef TOCONFRID As Long _
             , ByRef LastFCNTRevFr As Long _
             , ByVal SendMsg As String)

        Dim DR As SqlDataReader = Nothing
        Dim Selsql As String
        Dim INTAmt As Integer
        Dim DBWriterT As New SqlConnection

        On Error Resume Next
        INTAmt = 0
        Selsql = ""
        If Defaults.RetryCount = 1 Then
            Selsql = "SELECT * FROM ConfirmMsg WHERE  "
            Selsql = Selsql & " [Message_ID] = '" & Replace(SendMsg, "'", "''") & "' "
            LastFCNTRevFr = 0
            TOCONFRID = 0
            ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)

            If DR.Read Then
                LastFCNTRevFr = DR.Item("RevFr_ID")
                TOCONFRID = DR.Item("CONFIRM_FRID")
            End If
            ' For example, RevFr_ID 15 and CONFIRM_FRID 12 give CONFRID 3; with no row both stay
            ' 0, so CONFRID is 0.
            CONFRID = LastFCNTRevFr - TOCONFRID
        Else
            Selsql = "SELECT * FROM ConfirmMsg WHERE  "
            Selsql = Selsql & " [Message_ID] = '" & Replace(SendMsg, "'", "''") & "' "
            CONFRID = 0
            ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)

            If DR.Read Then
                CONFRID = DR.Item("RevFr_ID")
            End If
        End If
        ' Placed after both branches, so the reader opened in either one is closed here.
        ServerRegistry.Server01.CloseReader(DBWriterT, DR)
    End Sub

    ''' <summary>
    ''' Returns in MAXFR_FCNT the CONFIRM_FRID of the first CONFIRMFR row for SENDFR_ID and this
    ''' Sender whose STATUS equals gSTRecACK. Unlike the other CONFIRMFR queries, it does not leave
    ''' out CONFIRM_FRID 1.
    ''' </summary>
    Public Sub ReadSingleValue(ByVal SENDFR_ID As String _
             , ByRef MAXFR_FCNT As Long)

        Dim Selsql As String

        Dim DR As SqlDataReader = Nothing
        Dim DBWriterT As New SqlConnection

        MAXFR_FCNT = 0
        Selsql = ""
        If Defaults.RetryCount = 1 Then
            Selsql = "SELECT *  FROM CONFIRMFR "
        Else
            Selsql = "SELECT *  FROM CONFIRMFR "
        End If
        Selsql = Selsql & "where SEND_FRID = '" & Replace(SENDFR_ID, "'", "''") & "' and (  Sender = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' )"
        Selsql = Selsql & " and STATUS = '" & gSTRecACK & "' "
        Try
            ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)
            If DR.Read Then
                If Defaults.RetryCount = 1 Then
                    MAXFR_FCNT = DR.Item("CONFIRM_FRID")
                Else
                    MAXFR_FCNT = DR.Item("CONFIRM_FRID")
                End If
            End If
            ServerRegistry.Server01.CloseReader(DBWriterT, DR)
        Catch ex As Exception
            ' On any exception the reader is still closed, and MAXFR_FCNT keeps 0 if the failure
            ' came before the assignment.
            ServerRegistry.Server01.CloseReader(DBWriterT, DR)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the record fields from the first CONFIRMFR row for SENDFR_ID and this Sender whose
    ''' STATUS is 'D' or 'I'.
    ''' </summary>
    Public Sub ReadRecordFields(ByVal SENDFR_ID As String _
            , ByRef CONFRID As Long _
            , ByRef CON_FCNT As Long _
            , ByRef SndMsg As String _
            , ByRef RecMsg As String _
            , ByRef RevFr_ID As Long _
            , ByRef CONFMSG_ID As Long)

        Dim DR As SqlDataReader = Nothing
        Dim DBWriterT As New SqlConnection

        Dim Selsql As String
        Dim INTAmt As Integer
        Dim ReFCntFM As Long
        Dim INTRefno As Integer
        Dim INTFCnt As Integer
        CONFRID = 0
        INTAmt = 0
        ReFCntFM = 0
        INTFCnt = 0
        INTRefno = 0

        Selsql = "SELECT *  FROM CONFIRMFR " + _
                                 "where CONFIRM_FRID <> 1 and SEND_FRID = '" & Replace(SENDFR_ID, "'", "''") & "'"
        Selsql = Selsql & " and ( "
        Selsql = Selsql & " Sender = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' )"
        Selsql = Selsql & " and STATUS = 'D' "
        ' UNION merges the 'D' and 'I' row sets and drops duplicate rows; with no ORDER BY, the
        ' server decides which row is read first.
        Selsql = Selsql & " UNION "
        Selsql = Selsql & "SELECT *  FROM CONFIRMFR " + _
                         "where CONFIRM_FRID <> 1 and SEND_FRID = '" & Replace(SENDFR_ID, "'", "''") & "'"
        Selsql = Selsql & " and ( "
        Selsql = Selsql & " Sender = '" & Replace(GlobalState.DatabaseName, "'", "''") & "' )"
        Selsql = Selsql & " and STATUS = 'I' "
        On Error Resume Next

        ServerRegistry.Server01.GetReader(DBWriterT, Selsql, DR)
        If DR.Read Then
            ' Concatenating with "" turns a DBNull column into an empty string, which Val reads as
            ' 0, so null numeric columns become 0 and null text columns become "".
            CONFRID = Val("" & DR.Item("CONFIRM_FRID"))
            INTAmt = Val("" & DR.Item("con_frid"))
            INTRefno = Val("" & DR.Item("RevFr_ID"))
            SndMsg = "" & DR.Item("Send_Message")
            RecMsg = "" & DR.Item("Rec_Message")
            INTFCnt = Val("" & DR.Item("confirm_id"))
        End If
        ServerRegistry.Server01.CloseReader(DBWriterT, DR)
        ' CONFMSG_ID and the RevFr_ID output are only ever set here, to 0: a zero confirm_id also
        ' clears RecMsg, and a zero RevFr_ID column also clears SndMsg. With no row, both messages
        ' therefore come back empty.
        If INTFCnt = 0 Then
            RecMsg = ""
            CONFMSG_ID = 0
        End If
        If INTRefno = 0 Then
            SndMsg = ""
            RevFr_ID = 0
        End If
        ' When con_frid is 3, CON_FCNT takes ReFCntFM, which stays 0 throughout this method.
        ' Otherwise it takes CONFRID, so con_frid 2 with CONFIRM_FRID 40 gives CON_FCNT 40.
        If INTAmt = 3 Then
            CON_FCNT = ReFCntFM
        Else
            CON_FCNT = CONFRID
        End If

    End Sub


End Module
End Namespace
