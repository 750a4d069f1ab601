Imports System.ComponentModel
Imports System.IO
Imports Oracle.ManagedDataAccess.Client

''' <summary>
''' Each checked object kind is queried on each connection in turn. Every object whose name passes
''' the filters is written as one .sql file holding its DDL, and a log line is added for it. A
''' cancel request stops the run early, and any file already written stays on disk.
''' </summary>
Public Class ExportLogic

    ''' <summary>
    ''' Writes the DDL of each object of the checked kinds whose name passes the filters to
    ''' PathName\alias\OBJECT_TYPE\OBJECT_NAME.sql, one connection after another. Runs on the
    ''' worker of frmProgress; e.Argument is the pruned InputDto.
    ''' </summary>
    Public Sub StartExport(sender As Object, e As DoWorkEventArgs)
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim dto As InputDto = CType(e.Argument, InputDto)
        ' The list is copied, so adding TABLE and VIEW leaves dto.ObjectNameList unchanged. Its
        ' order sets the query order: {"PACKAGE BODY"} with Table and View gives PACKAGE BODY,
        ' TABLE, VIEW.
        Dim types As New List(Of String)(dto.ObjectNameList)
        If dto.Table Then types.Add("TABLE")
        If dto.View Then types.Add("VIEW")

        Dim sql As String = "SELECT OBJECT_NAME, DBMS_METADATA.GET_DDL(REPLACE(OBJECT_TYPE, ' ', '_'), OBJECT_NAME) FROM USER_OBJECTS WHERE OBJECT_TYPE = :OBJECT_TYPE"
        If Not String.IsNullOrEmpty(dto.InFilter) Then sql += " AND REGEXP_LIKE(OBJECT_NAME, :IN_FILTER)"
        If Not String.IsNullOrEmpty(dto.OutFilter) Then sql += " AND NOT REGEXP_LIKE(OBJECT_NAME, :OUT_FILTER)"
        sql += " ORDER BY OBJECT_NAME"

        For Each host As InputDto.HostInfo In dto.HostInfoList
            frmLog.LogInstance.InvokeAppendLog("[" + host.HostName + "]")
            Dim source() As String = Utill.GetDataSourceByAlias(host.HostName)
            ' The alias fields are passed in this order: 4 is the user, 5 the password and 0 the
            ' descriptor. The builder quotes a value that holds ; or =.
            Using con As New OracleConnection((New Data.Common.DbConnectionStringBuilder From {{"User Id", source(4)}, {"Password", source(5)}, {"Data Source", source(0)}}).ConnectionString)
                con.Open()
                For Each objectType As String In types
                    Using cmd As New OracleCommand(sql, con)
                        ' The parameters are matched by name, because their count changes from one
                        ' to three with the filters.
                        cmd.BindByName = True
                        cmd.Parameters.Add("OBJECT_TYPE", objectType)
                        If Not String.IsNullOrEmpty(dto.InFilter) Then cmd.Parameters.Add("IN_FILTER", dto.InFilter)
                        If Not String.IsNullOrEmpty(dto.OutFilter) Then cmd.Parameters.Add("OUT_FILTER", dto.OutFilter)
                        Using reader As OracleDataReader = cmd.ExecuteReader()
                            While reader.Read()
                                ' Cancellation is checked only between rows. Return leaves every
                                ' Using block, so the reader, command and connection are disposed,
                                ' and e.Cancel makes frmProgress close with Cancel.
                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return
                                End If
                                ' The folder is made per row, so a kind with no rows gets no
                                ' folder. For example, PathName /out, alias dev and kind PACKAGE
                                ' BODY give /out/dev/PACKAGE BODY. A file from an earlier run is
                                ' overwritten.
                                Dim folder As String = Path.Combine(dto.PathName, host.HostName, objectType)
                                Directory.CreateDirectory(folder)
                                File.WriteAllText(Path.Combine(folder, reader.GetString(0) + ".sql"), reader.GetString(1))
                                frmLog.LogInstance.InvokeAppendLog(objectType + " " + reader.GetString(0))
                            End While
                        End Using
                    End Using
                Next
                con.Close()
            End Using
        Next
    End Sub

End Class
