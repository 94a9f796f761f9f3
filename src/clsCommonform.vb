' Declares shared enums and interface contracts only, with no implementation. ICFAuth groups user
' and form-permission operations over FarPoint SheetView grids and userRecord values. IFFSaves and
' IFFConv cover saving fixed forms and their sign images.
Option Explicit On

Imports FarPoint.Win.Spread
Imports ConvenientLib
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win
Imports cspModComSpread.mdlComSpread

''' <summary>
''' Members take the implicit values 0, 1 and 2 in declaration order, so reordering them changes
''' their underlying integers.
''' </summary>
Public Enum KindeOfNsYcEnum
    전체
    낙상
    욕창
End Enum

''' <summary>
''' Selects the kind of save for ffSaves, ffSignSaves and ffSetSign; values run 0 through 4 in
''' declaration order.
''' </summary>
Public Enum EnumFixedFormSaves
    입력
    수정
    삭제
    의사
    시간수정
End Enum

Public Interface ICFAuth
    Sub UseFormSet(Optional Gibon As Boolean = False)

    '사용자별 서식 사용여부에 따라 서식목록 리스트
    Sub ListLoad(sv As SheetView, TabIndex As Integer)

    '사업기본 설정창에서 권한을 서식관리 창으로 적용
    Sub GiveAuthToBD(uUser As userRecord)
    Sub GiveAuthToJin(uUser As userRecord)
    Sub UserFormsLoad(sv As SheetView, UserID As String)
    Sub UserAdd(sv As SheetView, UserID As String, UserName As String, UserBu As String, UserSebu As String, UserJungji As String)
    Sub FormBatchAdd(sv0 As SheetView, sv1 As SheetView, Gubun As String)
    Sub FormAdd(sv0 As SheetView, sv1 As SheetView, Row As Integer)
    Sub UserSave(uUsrR As userRecord, sv As SheetView, UserID As String, UserName As String)
    Sub UserSaveBatch(uUsrR As userRecord, sv0 As SheetView, sv1 As SheetView)
    Sub UserDelete(uUsrR As userRecord, UserID As String, UserName As String)
    Sub UserDelBatch(uUsrR As userRecord, sv0 As SheetView, sv1 As SheetView)
    Sub SelectedAllVisible(sv As SheetView)
    Function UserExist(UserID As String) As Boolean
    Function CFAuthExistChk(id As String, Optional Form As String = "") As Boolean
    Function CFAuthChk(id As String, Form As String) As String

    '해당 폼에 대한 권한 데이터가 존재하는지...
    Function CFAuthDataExistchk() As Boolean
End Interface

Public Interface IFFSaves
    ''' <summary>
    ''' Auto is ByRef, so an implementation can assign it back to the caller; wrYmd and wrTime
    ''' default to empty strings when omitted.
    ''' </summary>
    Sub ffSaves(CF As cspCalculateStructure.clsCalculateStructure.CommonformRecord, ByRef Auto As Integer, Enums As EnumFixedFormSaves, Optional wrYmd As String = "", Optional wrTime As String = "")
    Sub ffSignSaves(CF As cspCalculateStructure.clsCalculateStructure.CommonformRecord, Enums As EnumFixedFormSaves, Optional Doctor As Boolean = False)
    ''' <summary>
    ''' The returned Byte array matches the signImg parameter type of ffSignModify.
    ''' </summary>
    Function ffSetSign(Auto As Integer, Enums As EnumFixedFormSaves) As Byte()
    Sub ffSignModify(auto As Integer, ID As String, signImg As Byte())
End Interface

Public Interface IFFConv
    Function FFSignConv() As Boolean
End Interface
