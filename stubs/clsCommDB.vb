'==========================================================================================
' Stand-in for the maker's common library clsCommDB: the settings file, the database
' connection, the database's date and time, and the message table. It also holds the base
' that the master-table stand-ins (clsTENPO, clsKMF, ...) share. Data goes through the
' System.Data.OracleClient stand-in, so SQLite in the end.
'==========================================================================================
Imports System.Data.OracleClient
Imports System.Xml.Serialization

Namespace clsCommDB

    '   設定ファイル(初期設定.xml)の内容
    Public Class cls初期設定
        Public Xml会社 As Integer
        Public Xml店舗 As Integer
        Public Xml名称 As String
        Public Xml端末 As Integer
        Public Xml端末名称 As String
        Public Xml担当者 As Long
        Public Xml複数起動 As Integer
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As Integer
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As Integer
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As Integer
        Public Xml担当Level As Integer
        Public XmlメンテMode As Integer
        Public Xml実行チェック As Boolean
        Public XmlSuperPassWord As Integer
        Public XmlPrintNo As Integer
        Public Xml検索 As Integer
        Public Xml処理店舗 As Integer
        Public Xmlプリンター As String
        Public Xml週開始曜日 As Integer
    End Class

    Public Class mclsCommDB
        Public Const C_設定ファイル As String = "初期設定.xml"

        Public mstrPATH As String = ""
        Public Xml初期設定 As cls初期設定
        Public mcnnMate As New OracleConnection
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String = ""

        '   mstrPATH の設定ファイルを読む。無い・読めない時は False
        Public Function pfc共通開始(ByVal blnStart As Boolean) As Boolean
            Try
                Using stmXml As New IO.FileStream(IO.Path.Combine(mstrPATH, C_設定ファイル), IO.FileMode.Open, IO.FileAccess.Read)
                    Xml初期設定 = CType(New XmlSerializer(GetType(cls初期設定)).Deserialize(stmXml), cls初期設定)
                End Using
            Catch ex As IO.IOException
                Return False
            Catch ex As InvalidOperationException
                Return False
            End Try
            Return True
        End Function

        '   共通開始で読んだ設定を手放す
        Public Sub psb共通終了()
            Xml初期設定 = Nothing
        End Sub

        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                mcnnMate.Open()
            Catch ex As Exception When TypeOf ex Is Data.Common.DbException OrElse TypeOf ex Is ArgumentException
                Return False
            End Try
            Return True
        End Function

        '   データベースの現在日時(yyyymmdd, hhmmss)
        Public Sub pfcGetSysdate()
            Dim dtb As New DataTable
            fncSQL_Fill(mcnnMate, dtb, "SELECT strftime('%Y%m%d', 'now', 'localtime') AS YMD, strftime('%H%M%S', 'now', 'localtime') AS HMS")
            mintSYSDATE = CInt(dtb.Rows(0)("YMD"))
            mintSYSDATE_Time = CInt(dtb.Rows(0)("HMS"))
        End Sub

        '   第１引数の番号のメッセージを mstrMsg_1 へ。無い時は False
        Public Function FncGET_MSG(ByVal intMsgNo As Integer, ByVal intMsgNo2 As Integer) As Boolean
            Dim dtb As New DataTable
            If fncSQL_Fill(mcnnMate, dtb, "SELECT MSG FROM MSGMF WHERE MSGNO = :MSGNO", ":MSGNO", intMsgNo) = 0 Then Return False
            mstrMsg_1 = dtb.Rows(0)("MSG").ToString
            Return True
        End Function
    End Class

    '   SQL を実行して表へ読む(aryBind は 名前, 値 の順)。読んだ行数を返す
    Friend Module modSQL
        Friend Function fncSQL_Fill(ByVal cnn As OracleConnection, ByVal dtb As DataTable, ByVal strSQL As String, ByVal ParamArray aryBind() As Object) As Integer
            Dim cmd As New OracleCommand(strSQL, cnn)
            For i As Integer = 0 To aryBind.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(aryBind(i)), aryBind(i + 1))
            Next
            Return New OracleDataAdapter(cmd).Fill(dtb)
        End Function
    End Module

    '   マスタークラス共通: 会社ごとに自表の CD, NM を読む
    Public MustInherit Class mclsマスター基本
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer
        Protected mstrTable As String

        Public Overridable Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Return fncSQL_Fill(mcnnMate, dtb, "SELECT CD, NM FROM " & mstrTable & " WHERE KAISYA = :KAISYA ORDER BY CD", ":KAISYA", mintKAISYA) > 0
        End Function

        '   1 行読む。無い時は Nothing
        Protected Function fncRow(ByVal strSQL As String, ByVal ParamArray aryBind() As Object) As DataRow
            Dim dtb As New DataTable
            If fncSQL_Fill(mcnnMate, dtb, strSQL, aryBind) = 0 Then Return Nothing
            Return dtb.Rows(0)
        End Function
    End Class

End Namespace
