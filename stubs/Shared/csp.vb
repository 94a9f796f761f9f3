' Stand-in for the maker's csp* libraries (cspModCommon, cspModComSpread, cspCalculateStructure,
' cspVarSetup): the same library as pelnodex* under other names. Records are the pelnodex
' types (inherited), and module members forward to the pelnodex ones, so both names share one
' connection, one WSREC and one set of records.
Imports System.Drawing
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports P = pelnodexModCommon.modCommon
Imports PS = pelnodexModComSpread.modComSpread

Namespace cspModCommon

    ''' <summary>Same kinds and values as pelnodexModCommon.SaveLogKind.</summary>
    Public Enum SaveLogKind
        Add = pelnodexModCommon.SaveLogKind.Add
        Update = pelnodexModCommon.SaveLogKind.Update
        Delete = pelnodexModCommon.SaveLogKind.Delete
        User_Define = pelnodexModCommon.SaveLogKind.User_Define
        입력 = Add
        수정 = Update
        삭제 = Delete
    End Enum

    Public Module modCommon

        Public Property myCon As MySqlConnection
            Get
                Return P.myCon
            End Get
            Set(value As MySqlConnection)
                P.myCon = value
            End Set
        End Property

        Public ReadOnly Property WSREC As pelnodexVarSetup.clsVarSetup.WorkStationRecord
            Get
                Return P.WSREC
            End Get
        End Property

        Public Function My_SELECT(con As MySqlConnection, sql As String, dbName As String) As DataTable
            Return P.My_SELECT(con, sql, dbName)
        End Function

        Public Function My_EXECUTE(con As MySqlConnection, sql As String, dbName As String, Optional ByRef lastInsertId As Long = 0) As Integer
            Return P.My_EXECUTE(con, sql, dbName, lastInsertId)
        End Function

        Public Function BlobExecute(con As MySqlConnection, sql As String, dbName As String, ParamArray blobs As Byte()()) As Integer
            Return P.BlobExecute(con, sql, dbName, blobs)
        End Function

        Public Function TableExist(con As MySqlConnection, baseCode As String, dbName As String, tableName As String, Optional flag As Boolean = False) As Boolean
            Return P.TableExist(con, baseCode, dbName, tableName, flag)
        End Function

        Public Sub TableCreate(con As MySqlConnection, baseCode As String, dbName As String, tableName As String)
            P.TableCreate(con, baseCode, dbName, tableName)
        End Sub

        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As Integer = 1, Optional title As String = "") As DialogResult
            Return P.Msg(text, buttons, icon, title)
        End Function

        Public Function ColorFromArgb_Str(rgb As String) As Color
            Return P.ColorFromArgb_Str(rgb)
        End Function

        Public Function ImgLoad(data As Object) As Image
            Return P.ImgLoad(data)
        End Function

        Public Function Hex_To_Bytes(hex As String) As Byte()
            Return P.Hex_To_Bytes(hex)
        End Function

        Public Function Bytes_To_Hex(data As Byte()) As String
            Return P.Bytes_To_Hex(data)
        End Function

        Public Function GetStrNew(text As String, Optional mode As Integer = 0) As String
            Return P.GetStrNew(text, mode)
        End Function

        Public Sub SprSearchShow(spr As FpSpread, sheetIndex As Integer, col As Integer, headerText As String)
            P.SprSearchShow(spr, sheetIndex, col, headerText)
        End Sub

    End Module

End Namespace

Namespace cspModComSpread

    Public Module modComSpread

        <Extension>
        Public Function CellX(sv As SheetView, row As Integer, col As Object, Optional row2 As Integer = -1, Optional col2 As Integer = -1) As Cell
            Return PS.CellX(sv, row, col, row2, col2)
        End Function

        Public Sub SpreadSetCursor(owner As Control, Optional flag As Boolean = False)
            PS.SpreadSetCursor(owner, flag)
        End Sub

        Public Sub SpreadSort(spr As FpSpread, e As CellClickEventArgs)
            PS.SpreadSort(spr, e)
        End Sub

        Public Function IsBlockedSpread(spr As FpSpread, sheetIndex As Integer) As Boolean
            Return PS.IsBlockedSpread(spr, sheetIndex)
        End Function

    End Module

End Namespace

Namespace cspCalculateStructure

    ''' <summary>The pelnodex records under the csp name (CommonformRecord, jrRecord).</summary>
    Public Class clsCalculateStructure
        Inherits pelnodexCalculateStructure.clsCalculateStructure
    End Class

End Namespace

Namespace cspVarSetup

    ''' <summary>The pelnodex records under the csp name (userRecord).</summary>
    Public Class clsVarSetup
        Inherits pelnodexVarSetup.clsVarSetup
    End Class

End Namespace
