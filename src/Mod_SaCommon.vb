''' <summary>
''' Declares shared state: two public record structures, a module-level array of each, and one
''' Integer, all reachable from anywhere in the assembly without qualification. The arrays stay
''' Nothing until code assigns them, for example with ReDim, so indexing them before that throws.
''' Both records are structures, so reading an element into a local copies its fields, and changes
''' must be written back through the array index.
''' </summary>
Module Mod_SaCommon

    Public _ESTIMATE_AUTO_SEARCH_REC() As _ESTIMATE_AUTO_SEARCH_RECORD
    ''' <summary>
    ''' A plain shared Integer that is zero until assigned; nothing here links it to either array's
    ''' bounds.
    ''' </summary>
    Public NOW_NO_SEARCH_REC As Integer

    ''' <summary>
    ''' Independent of the array above; nothing here sizes or fills the two arrays together.
    ''' </summary>
    Public _견적서_자동검색_REC() As _견적서_자동검색


    Public Structure _ESTIMATE_AUTO_SEARCH_RECORD
        Public PRJ_NO As String
        Public EST_NO As String
        Public EST_REV_NO As String

        Public LINE_NO As Integer
        Public 장비번호 As String
        Public 품명 As String
        Public 규격_모델 As String
        Public 규격_모터 As String
        Public 풍량 As String
        Public 정압 As String
        ''' <summary>
        ''' These three fields are Strings, so arithmetic on them requires converting the text
        ''' first.
        ''' </summary>
        Public 수량 As String
        Public 단가 As String
        Public 금액 As String
        Public 용도 As String
        Public 설치위치 As String
        Public 액세서리 As String
        Public 비고 As String

        ''' <summary>
        ''' Kept apart from the two arrays below, so this count and their lengths can differ unless
        ''' the writer keeps them aligned.
        ''' </summary>
        Public 추가정보_COULUMN As Integer
        ''' <summary>
        ''' Array fields are references: copying the structure shares these arrays, so changing an
        ''' element through one copy shows in the other.
        ''' </summary>
        Public 추가정보() As String
        Public 추가정보_DATA() As String

        Public 검색결과_COULUMN As Integer
        Public 검색결과() As String
        Public 검색결과_DATA() As String

        Public UNIT_CMM As String
        Public UNIT_MMAQ As String
        Public INPUT_CMH() As String
        Public INPUT_MMAQ() As String

        Public MOTOR_BUY_TYPE As String
        Public MOTOR_KW As String
        Public MOTOR_MAKER As String
        Public MOTOR_HZ As String
        Public MOTOR_POLE As String
        Public MOTOR_VOLT As String
        Public MOTOR_PHASE As String
        Public MOTOR_PROTECTION As String
        Public FANINITIAL As String
        Public FAN_SIZE As String
        Public FAN_TYPE As String
        Public FAN_TYPE_DETAIL As String
        Public FAN_MOTOR As String
        Public FAN_DIRECTION As String
        Public FAN_MOTOR_DIR As String

        Public STD_DWG_NAME As String
        Public STD_DWG_NAME_EXIST As Integer
        Public AUTO_SHEET As Integer
        Public AUTO_DWG As Integer

        Public RESULT As String
    End Structure

    Public Structure _견적서_자동검색
        Public 견적서번호 As String
        Public Revision As String
        Public LINE_NO As Integer
        Public 장비번호 As String
        Public 품명 As String
        Public FAN_SIZE As String
        Public 모터크기 As String

        Public CMM_UNIT As String
        Public CMM_INPUT As String
        Public MMAQ_UNIT As String
        Public MMAQ_INPUT As String

        Public EA As String
        Public 단가 As String
        Public 금액 As String
        Public REMARK As String
        Public FAN_모델 As String
        Public 흡입형태 As String
        Public KW As String
        Public HP As String
        Public HP_UNIT As String
        Public 모터타입 As String
        Public POLE As String
        Public HZ As String
        Public MOTOR_EDIT As String

        Public AT_MAX As String
        Public AT_MAX_VALUE As String
        Public DDL_DDH_ As String
        Public 재질 As String

        Public DOBLE_CMM As String
        Public DOBLE_MMAQ As String
        Public DOUBLE_FAN As Boolean

        ''' <summary>
        ''' These fields start at zero or False, so an untouched record reads as unset.
        ''' </summary>
        Public 자동검색_OK As Integer
        Public PrjNo As Integer
        Public 토출 As String
        Public 모터 As String
        Public CMM As Double
        Public 도면번호 As String
        Public 장비종류 As Integer
        Public 베인담파 As Boolean

        Public 도장 As String
        Public 색상 As String
        Public 용도 As String
        Public 설치위치 As String
        Public 효율소음중량 As String
        Public 액세서리 As String
        Public 팬 As String
        Public 비고 As String
        Public 검색결과 As String
        Public 옵션 As String
        Public 암카 As Integer
        Public 추천유속 As String
        Public 검증_날개 As String

        Public 견적_금액 As Double
        ''' <summary>
        ''' Unlike the String amounts in the first structure, these are Doubles; both array fields
        ''' stay Nothing until sized.
        ''' </summary>
        Public 견적_옵션_금액() As Double
        Public 실행_금액 As Double
        Public 실행_옵션_금액 As Double
        Public 모터_금액() As Double
        Public 소음시트 As Boolean

        Public SHEET As Integer
        Public DWG As Integer
        Public 벨트검색_직결처리 As Integer

    End Structure
End Module
