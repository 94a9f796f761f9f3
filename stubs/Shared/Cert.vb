' Stand-in for the maker's certificate / e-sign request client (clsCert, Cert.RequestKey,
' RequestKind). The real one sends a signing request to an outside service; none is reachable
' here, so the request is recorded in the temp folder and answered as not delivered.
Imports System.IO
Imports pelnodexVarSetup.clsVarSetup

Namespace pelnodexModCommon

    ''' <summary>Form kinds a certificate request can name.</summary>
    Public Enum RequestKind
        낙상위험도평가도구
        낙상사고발생보고서
        욕창위험도평가도구
        통증정도평가
        MMSE_K
        GDS
        CDR
        중증도판정도구
        사용자서식
    End Enum

    Public Class Cert

        ''' <summary>What a request is about: one written form of one patient.</summary>
        Public Class RequestKey
            Public ReadOnly Property Chart As String
            Public ReadOnly Property Weibgu As String
            Public ReadOnly Property Yuhyung As String
            Public ReadOnly Property Jinchal As String
            Public ReadOnly Property Ymd As String
            Public ReadOnly Property WrTime As String
            Public ReadOnly Property Gubun As String
            Public Property suname As String
            Public Property sex As String
            Public Property age As String
            ''' <summary>ff_auto numbers of deleted rows (delete requests only).</summary>
            Public Property autoList As List(Of String)

            Public Sub New(chart As String, weibgu As String, yuhyung As String, jinchal As String, ymd As String, wrTime As String, gubun As String)
                Me.Chart = chart
                Me.Weibgu = weibgu
                Me.Yuhyung = yuhyung
                Me.Jinchal = jinchal
                Me.Ymd = ymd
                Me.WrTime = wrTime
                Me.Gubun = gubun
            End Sub
        End Class

    End Class

    Public Class clsCert

        ''' <summary>
        ''' Sends a signing request for a saved, changed or deleted form. No signing service is
        ''' configured, so the request is written to calviNo_cert.log in the temp folder and the
        ''' answer is False (not delivered).
        ''' </summary>
        Public Shared Function RequestE(user As userRecord, kind As SaveLogKind, formKind As RequestKind, key As Cert.RequestKey, x As Object, y As Object) As Boolean
            Dim line As String = String.Join(vbTab, {
                Format(Now, "yyyy-MM-dd HH:mm:ss"), user.ID, kind.ToString(), formKind.ToString(),
                key.Chart, key.Weibgu, key.Yuhyung, key.Jinchal, key.Ymd, key.WrTime, key.Gubun,
                key.suname, key.sex, key.age,
                If(key.autoList Is Nothing, "", String.Join(",", key.autoList)),
                "not delivered: no signing service"})
            File.AppendAllText(Path.Combine(Path.GetTempPath(), "calviNo_cert.log"), line & Environment.NewLine)
            Return False
        End Function

    End Class

End Namespace
