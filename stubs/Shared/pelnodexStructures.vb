' Stand-in for the maker's record library (pelnodexCalculateStructure, pelnodexVarSetup): the
' records the module passes around, and the settings records the host fills (WSREC, BaseListR).

Namespace pelnodexCalculateStructure

    Public Class clsCalculateStructure

        ''' <summary>One filled-in common form: the fixedform row plus patient and signature data.</summary>
        Public Structure CommonformRecord
            Public Auto As Integer
            Public Chart As String
            Public weibgu As String
            Public Yuhyung As String
            Public Jinchal As String
            Public Saup As String
            Public SuName As String
            Public Sex As String
            Public Age As String
            Public bsCode As String
            Public Ibymd As String
            Public Ibtime As String
            Public WriteYmd As String
            Public WriteTime As String
            Public Balymd As String
            Public Baltime As String
            Public gubun As String
            Public Sebugubun As String
            Public PainFps As String
            Public Score As String
            Public Complete As String
            Public Dc As String
            Public InUser As String
            Public UpUser As String
            Public DcUser As String
            Public UserID As String
            Public fftext1 As String
            Public fftext2 As String
            Public fftext3 As String
            Public fftext4 As String
            Public fftext5 As String
            Public ffetc01 As String
            Public ffetc02 As String
            Public ffetc03 As String
            ''' <summary>Item values by index (0 = ff_field1).</summary>
            Public field() As String
            ''' <summary>Item values ff_field1..ff_field98, read by name.</summary>
            Public field1 As String
            Public field2 As String
            Public field3 As String
            Public field4 As String
            Public field5 As String
            Public field6 As String
            Public field7 As String
            Public field8 As String
            Public field9 As String
            Public field10 As String
            Public field11 As String
            Public field12 As String
            Public field13 As String
            Public field14 As String
            Public field15 As String
            Public field16 As String
            Public field17 As String
            Public field18 As String
            Public field19 As String
            Public field20 As String
            Public field21 As String
            Public field22 As String
            Public field23 As String
            Public field24 As String
            Public field25 As String
            Public field26 As String
            Public field27 As String
            Public field28 As String
            Public field29 As String
            Public field30 As String
            Public field31 As String
            Public field32 As String
            Public field33 As String
            Public field34 As String
            Public field35 As String
            Public field36 As String
            Public field37 As String
            Public field38 As String
            Public field39 As String
            Public field40 As String
            Public field41 As String
            Public field42 As String
            Public field43 As String
            Public field44 As String
            Public field45 As String
            Public field46 As String
            Public field47 As String
            Public field48 As String
            Public field49 As String
            Public field50 As String
            Public field51 As String
            Public field52 As String
            Public field53 As String
            Public field54 As String
            Public field55 As String
            Public field56 As String
            Public field57 As String
            Public field58 As String
            Public field59 As String
            Public field60 As String
            Public field61 As String
            Public field62 As String
            Public field63 As String
            Public field64 As String
            Public field65 As String
            Public field66 As String
            Public field67 As String
            Public field68 As String
            Public field69 As String
            Public field70 As String
            Public field71 As String
            Public field72 As String
            Public field73 As String
            Public field74 As String
            Public field75 As String
            Public field76 As String
            Public field77 As String
            Public field78 As String
            Public field79 As String
            Public field80 As String
            Public field81 As String
            Public field82 As String
            Public field83 As String
            Public field84 As String
            Public field85 As String
            Public field86 As String
            Public field87 As String
            Public field88 As String
            Public field89 As String
            Public field90 As String
            Public field91 As String
            Public field92 As String
            Public field93 As String
            Public field94 As String
            Public field95 As String
            Public field96 As String
            Public field97 As String
            Public field98 As String
            ''' <summary>Signature images (encoded bytes): the writer's and the doctor's.</summary>
            Public ITB As Byte()
            Public ITBDoctor As Byte()
            ''' <summary>Signature columns as SQL literals.</summary>
            Public ffsign1 As String
            Public ffsign2 As String
            Public ffsign3 As String
            Public ffsign4 As String
            Public ffsign5 As String
            Public ffsign6 As String
            Public ffsign7 As String
            Public ffsign8 As String
            Public ffsign9 As String
            Public ffsign10 As String
            Public ffinSign As String
            Public ffupSign As String
            Public DcSign As String
        End Structure

        ''' <summary>One reception row of a monthly jr table.</summary>
        Public Structure jrRecord
            Public Saup As String
            Public Chart As String
            Public Jinchal As String
            Public Suname As String
            Public Sex As String
            Public Yuhyung As String
            Public Age As Integer
        End Structure

    End Class

End Namespace

Namespace pelnodexVarSetup

    Public Class clsVarSetup

        ''' <summary>The logged-in user (a member row), filled by the host.</summary>
        Public Structure userRecord
            Public ID As String
            Public Name As String
            Public Bu As String
            Public Jinchal As String
        End Structure

        ''' <summary>Site settings (modCommon.WSREC), filled by the host before any form opens.</summary>
        Public Class WorkStationRecord
            ''' <summary>Main database, e.g. "cs2002"; DBDir &amp; "log" holds the change logs.</summary>
            Public DBDir As String = ""
            ''' <summary>"4": MariaDB (Aria tables).</summary>
            Public DBEtc As String = ""
            ''' <summary>Database name prefixes of the reception databases (+ saup code).</summary>
            Public JinryoDir As String = ""
            Public MisDir As String = ""
            ''' <summary>"Y": signatures come from the emrsign tables instead of member.user_sign.</summary>
            Public Setup240 As String = ""
            ''' <summary>"Y": send a certificate request on save and delete.</summary>
            Public Setup30 As String = ""
            Public UseMMSE As Boolean = True
        End Class

        ''' <summary>Settings read from baselist (modCommon.BaseListR).</summary>
        Public Class BaseListRecord
            Public 공통서식사용여부 As New CommonFormUse
        End Class

        ''' <summary>Which common forms are in use: the eight built-in ones and the user forms (CFuseAdd).</summary>
        Public Class CommonFormUse
            Public Use낙상위험도평가도구 As Boolean = True
            Public Use낙상사고발생보고서 As Boolean = True
            Public Use욕창위험도평가기록지 As Boolean = True
            Public Use통증평가기록지 As Boolean = True
            Public UseMMSE As Boolean = True
            Public UseGDS As Boolean = True
            Public UseCDR As Boolean = True
            Public Use중증도판정도구 As Boolean = True
            ''' <summary>User form codes (bl_code), their display order (1..n) and use flag ("1").</summary>
            Public cfAddForm As String()
            Public cfAddNum As Integer()
            Public cfAddUse As String()
        End Class

    End Class

End Namespace
