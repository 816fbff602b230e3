' Shared, program-wide declarations with no executable logic: record structures shaped like
' database rows, the table and view names used to reach them, folders under the executable's start
' folder, and a few numeric defaults. Every member is Public in a Module, so each field is one
' process-wide value that any form can read or overwrite without qualification. None of the names
' or numbers is Const, so a runtime assignment changes what all later readers get. The record
' arrays start as Nothing and must be sized with ReDim or assigned before they are indexed. The
' Imports line is here for the PrinterSettings field.
Imports System.Drawing.Printing

''' <summary>
''' Module fields are initialised once, in declaration order, before the first use of any member, so
''' Application.StartupPath is read a single time and the path fields keep that value unless code
''' reassigns them.
''' </summary>
Module Mod_Fan_Define_Rec_Var


    ''' <summary>
    ''' One column-definition row held as a value type: assigning an element to a local makes an
    ''' independent copy, so edits must go back through the array element. In a fresh instance the
    ''' String fields are Nothing and SEQ_NO is 0. SYSTEM_DEF_TABLE_T_REC and _RECORD_DEF_TABLE both
    ''' use this shape but are separate arrays.
    ''' </summary>
    Public Structure _AHU_DEF_TABLE_T_RECORD
        Public TABLE_NAME As String
        Public SEQ_NO As Integer
        Public C_NAME As String
        Public C_TYPE As String
        Public C_DESC As String
        Public E_DESC As String
        Public DISP_NAME As String
        Public DISP_CONTROL As String
        Public DEFAULT_VAL As String
        Public VARIABLE_TYPE As String
        Public REMARK As String
    End Structure
    ''' <summary>
    ''' Members take the implicit values 0 to 4 in the order written, so inserting or reordering a
    ''' member changes the number behind every later member wherever such numbers are stored or
    ''' compared.
    ''' </summary>
    Public Enum _SCREEN_CONTORL
        TextBox
        TextBoxNo
        ComboBox
        CheckBox
        RadioButton
    End Enum
    ''' <summary>
    ''' VALUE is Nothing in a new instance until it is sized. Copying this structure copies only the
    ''' array reference, so two copies share, and can change, the same list of values.
    ''' </summary>
    Public Structure _AHU_DEF_COMBO_LIST_T_RECORD
        Public TABLE_NAME As String
        Public C_NAME As String
        Public SEQ_NO As Integer
        ''' <summary>
        ''' The upper bound must be checked before indexing, because the array is not sized when the
        ''' record is created.
        ''' </summary>
        Public VALUE() As String
    End Structure

    ''' <summary>
    ''' Except SEQ_NO, MOTOR_DIRECT and DESCRIPTION, every field here also appears with the same
    ''' name and type in _MAIN_FORM_TABLE_T_RECORD, so a change of type or name on one side breaks
    ''' that one-to-one match.
    ''' </summary>
    Public Structure _FAN_PRJ_DESIGN_DEFAULT_T_RECORD
        Public SEQ_NO As Integer
        Public MOTOR_DIRECT As Integer
        Public DESCRIPTION As String
        'OPERATION 
        Public DESIGN_OPER_PURPOSE As Integer
        ''' <summary>
        ''' Several selections are kept as Integer codes and others as String text, so the two kinds
        ''' cannot be swapped when values move between records.
        ''' </summary>
        Public DESIGN_OPER_TEMP_AT_MAX As Integer
        Public DESIGN_OPER_TEMP As Double
        Public DESIGN_OPER_TEMP_OPERATION As String 'temperature_data '
        Public DESIGN_OPER_REL_HUMIDYTY As String
        Public DESIGN_OPER_SPEC_WEIGHT As String 'specific_weight TEXT
        Public DESIGN_OPER_INSTALL As Integer ' CMB
        Public DESIGN_OPER_AIR_CMM_INPUT As Double
        Public DESIGN_OPER_AIR_CMM_UNIT As String '' cmb air_cmm 
        Public DESIGN_OPER_AIR_CMM As Double
        Public DESIGN_OPER_AIR_PRESS_INPUT As Double
        Public DESIGN_OPER_AIR_PRESS_IN_INPUT As Double
        Public DESIGN_OPER_AIR_PRESS_SUM As Double
        Public DESIGN_OPER_AIR_PRESS_MMAQ As Double
        Public DESIGN_OPER_AIR_PRESS_UNIT As String 'lbcb_pr_p lbcb_pr_p_inch_in
        Public DESIGN_OPER_AIR_TOT_PRESS As Integer
        Public DESIGN_OPER_AIR_VANE As Integer
        Public DESIGN_OPER_AIR_FLOW_RATE_IGNORE As Integer
        'MOTOR
        Public MOTOR_KW As Double
        Public MOTOR_POLE As Integer
        Public MOTOR_PHASE As Integer
        Public MOTOR_FREQUENCY As Integer ' lbcb_frequency_50HZ_60HZ
        Public MOTOR_VOLT As Integer
        Public MOTOR_VOLT1 As String
        Public MOTOR_LOCATION As Integer
        Public MOTOR_ENCLOSURE_COOLING As String
        Public MOTOR_PROTECTION_GRADE As String
        Public MOTOR_SERVICE_FACTOR As String
        Public POWER_FACTOR_CHECK As Integer 'rdo_as_pow
        Public POWER_FACTOR As Double
        Public MOTOR_STARTING As Integer 'lbcb_direct_sta_dol mold저온 r1 H r3 O r4 X  mold고온 r1 r2 O
        Public MOTOR_ROTOR_TYPE As String
        Public MOTOR_AMBIENT_TEMP As String
        Public MOTOR_ALTITUDE As String
        Public MOTOR_AREA_CLASS As String
        Public MOTOR_STARTING_CURRENT As String
        Public MOTOR_MANUFACTURE As String
        Public MOTOR_PERMI_COLD As String
        Public MOTOR_PERMI_HOT As String
        Public MOTOR_PAINT As String
        Public MOTOR_EFFICIENCY_GRADE As String
        Public MOTOR_APPLICATION_STD As String
        'FAN CONSTRUCTION   
        Public CONST_CASING_SPLIT As Integer
        Public CONST_NO_OF_STAGE As Integer
        Public CONST_COOLING_METHOD As Integer
        Public CONST_COOLING_WATER_LPM As Double
        Public CONST_LUBRICANT_TYPE As Integer
        Public CONST_SHAFT_SEAL As Integer
        'ACCESSORY
        Public ACCESSORY_VIVRATION_YESNO As Integer
        Public ACCESSORY_VIVRATION_TYPE As Integer
        Public ACCESSORY_VIVRATION_BASE_YESNO As Integer
        Public ACCESSORY_SILENCER As Integer
        Public ACCESSORY_FILTER As Integer
        Public ACCESSORY_BIRD_SCREEN As Integer
        Public ACCESSORY_ACCESS_DOOR As Integer
        Public ACCESSORY_JOINT_POSITION As Integer
        Public ACCESSORY_JOINT_TYPE As Integer
        Public ACCESSORY_DAMPER_INLET_YESNO As Integer
        Public ACCESSORY_DAMPER_INLET_TYPE As Integer
        Public ACCESSORY_DAMPER_OUTLET_YESNO As Integer
        Public ACCESSORY_DAMPER_OUTLET_TYPE As Integer
        Public ACCESSORY_DISCONNECTION_YESNO As Integer
        Public ACCESSORY_LOCAL_OPERATING_YESNO As Integer
        Public ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO As Integer
        Public ACCESSORY_LOUVER_YESNO As Integer
        Public ACCESSORY_COUNTER_FLANGE_YESNO As Integer
        Public ACCESSORY_FAN_CASING_DRAIN_YESNO As Integer
        Public ACCESSORY_SPARE_PART_YESNO As Integer
        Public ACCESSORY_BELTCOVER_YESNO As Integer
        'MATERIAL 
        Public MATERIAL_CASING As String
        Public MATERIAL_BOSS As String
        Public MATERIAL_DAMPER As String
        Public MATERIAL_FANBASE As String
        Public MATERIAL_IMPELLER As String
        Public MATERIAL_SHAFT As String
        Public MATERIAL_JOINT As String
        Public MATERIAL_ISOLATOR_BASE As String
        ' PAINTING
        Public PAINTING_PRIMER As String
        Public PAINTING_PRIMER_1ST As String
        Public PAINTING_PRIMER_2ND As String
        Public PAINTING_PRIMER_FINAL As String
        Public PAINTING_TYPE As String
    End Structure

    ''' <summary>
    ''' Filled from the executable's start folder when the module first initialises.
    ''' </summary>
    Public App_Path As String = Application.StartupPath
    ''' <summary>
    ''' Holds the same start-folder value as App_Path.
    ''' </summary>
    Public App_EXE_Path As String = Application.StartupPath
    ''' <summary>
    ''' Ends with a backslash, so a file name can be appended directly. With start folder X this
    ''' gives X\IMAGE\.
    ''' </summary>
    Public IMAGE_PATH As String = Application.StartupPath + "\IMAGE\"

    ''' <summary>
    ''' Unlike IMAGE_PATH, the three drawing folders carry no trailing backslash, so a separator
    ''' must be added before a file name. With start folder X this gives X\STD_DWG.
    ''' </summary>
    Public App_Path_STD_DWG As String = Application.StartupPath + "\STD_DWG"
    Public App_Path_WORK_DWG As String = Application.StartupPath + "\WORK_DWG"
    Public App_Path_WORK_AUTO_DWG As String = Application.StartupPath + "\WORK_AUTO_DWG"

    ''' <summary>
    ''' Upper bounds of 2 and 1 give three rows of two columns, six elements in all, each Nothing
    ''' until assigned.
    ''' </summary>
    Public Manual_List(2, 1) As String

    ''' <summary>
    ''' The names from here on are plain String fields that other code builds queries with, so
    ''' reassigning one at runtime redirects every later query that reads it.
    ''' </summary>
    Public TABLE_SYSTEM_UPDATE_T As String = "___SYSTEM_UPDATE_T"
    Public TABLE_SYSTEM_UPDATE_LOG_T As String = "___SYSTEM_UPDATE_LOG_T"

    Public TABLE_FAN_DESIGN_T As String = "FAN_PRJ_DESIGN_T"
    Public TABLE_FAN_PRJ_SEARCH_DATA_T As String = "FAN_PRJ_SEARCH_DATA_T"
    Public TABLE_FAN_PRJ_SEARCH_DATA_CURVE_T As String = "FAN_PRJ_SEARCH_DATA_CURVE_T"
    Public TABLE_FAN_PRJ_SUB_ISOL_T As String = "FAN_PRJ_SUB_ISOL_T"
    Public TABLE_FAN_PRJ_SUB_VIVLATION_T As String = "FAN_PRJ_SUB_VIVLATION_T"
    Public TABLE_FAN_PRJ_DESIGN_DEFAULT_T As String = "FAN_PRJ_DESIGN_DEFAULT_T"

    Public TABLE_FAN_NOISE_CALCULATION As String = "FAN_NOISE_CALCULATION_T"

    Public TABLE_DWG_WORK_T As String = "DWG_WORK_T"


    ''' <summary>
    ''' The database object names are case-sensitive only if the database is; the strings are passed
    ''' on exactly as written here.
    ''' </summary>
    Public TABLE_FAN_DATA_DEFINE_T As String = "FAN_DATA_DEFINE_T" 'FAN DATA DEINE
    Public TABLE_FAN_DATA_MENU_INFO_T As String = "FAN_DATA_MENU_INFO_T" 'FAN DATA DEINE
    Public TABLE_MOTOR_KW_HP_T As String = "MOTOR_KW_HP_T" 'KW HP 변환 
    Public TABLE_MOTOR_DATA_T As String = "MOTOR_DATA_T" '모터 자료 
    Public TABLE_FAN_BEARING_T As String = "FAN_BEARING_T" 'BEARING 치수를 나타내 주는 TABLE
    Public TABLE_FAN_DATA_SHAFT_T As String = "FAN_DATA_SHAFT_T" 'FAN DATA의 샤프트 자료 
    Public TABLE_FAN_AIR_SELECT_T As String = "FAN_AIR_SELECT_T" ' 특별 선정에 필요항 
    Public TABLE_FAN_STD_DWG_T As String = "FAN_STD_DWG_T"
    Public TABLE_FAN_VANE_PRESS_T As String = "FAN_VANE_PRESS_T"

    Public TABLE_NOISE_T As String = "FAN_NOISE_T" 'NOISE C-CODE 테이블 
    Public TABLE_NOISE_DATA_MAT_T As String = "FAN_NOISE_DATA_MAT_T" 'NOISE 1,2,3,4,5,6,7 테이블 
    Public TABLE_NOISE_DATA_CASING_T As String = "FAN_NOISE_DATA_CASING_T" 'NOISE 닥트 팬  테이블 
    Public TABLE_NOISE_DATA_OCTAVE_T As String = "FAN_NOISE_DATA_OCTAVE_T" 'NOISE 지향 계수  테이블 

    Public TABLE_ISOLATION_T As String = "FAN_ISOLATION_T" 'ISOLATION TABLE 

    Public TABLE_SALE_ASSURANCE_T As String = "SALE_ASSURANCE_T"
    Public TABLE_SALE_BIDDING_T As String = "SALE_BIDDING_T"
    Public TABLE_SALE_INFOMATION_T As String = "SALE_INFOMATION_T"
    Public TABLE_SALE_ESTIMATE_T As String = "SALE_ESTIMATE_T"
    Public TABLE_SALE_ESTIMATE_AUTO_T As String = "SALE_ESTIMATE_AUTO_T"


    Public TABLE_QA_FEG_CURVE_T As String = "QA_FEG_CURVE_T"
    Public TABLE_QA_FEG_T As String = "QA_FEG_T"
    Public TABLE_QA_TEST_DATA_T As String = "QA_TEST_DATA_T"

    Public TABLE_SYSTEM_UPLOAD_FILE_T As String = "SYSTEM_UPLOAD_FILE_T"

    Public TABLE_SYSTEM_USER_T As String = "SYSTEM_USER_T"
    Public TABLE_SYSTEM_USER_LOGIN_T As String = "SYSTEM_USER_LOGIN_T"

    Public TABLE_SYSTEM_DEF_DESIGN_T As String = "SYSTEM_DEF_DESIGN_T"
    Public TABLE_SYSTEM_DEF_TABLE_T As String = "SYSTEM_DEF_TABLE_T"
    ' 2017 0328 
    Public TABLE_AMCA_TEST_MASTER_T As String = "AMCA_TEST_MASTER_T"
    Public TABLE_AMCA_TEST_PERFORMANCE_T As String = "AMCA_TEST_PERFORMANCE_T"
    Public TABLE_AMCA_TEST_SOUND_T As String = "AMCA_TEST_SOUND_T"
    '테이블 NON 
    Public TABLE_AMCA_CATALOG_CHART_T As String = "AMCA_CATALOG_CHART_T"
    Public TABLE_AMCA_CATALOG_CHART_T_NONE As String = "AMCA_CATALOG_CHART_T_NONE"

    Public TABLE_AMCA_CURVE_T As String = "AMCA_CURVE_T"
    Public TABLE_AMCA_SEARCH_T As String = "AMCA_SEARCH_T"
    Public TABLE_AMCA_SEARCH_GRAPH_T As String = "AMCA_SEARCH_T"

    Public TABLE_AMCA_CATALOG_T As String = "AMCA_CATALOG_T"
    Public TABLE_AMCA_CATALOG_LWA_CURVE_T As String = "AMCA_CATALOG_LWA_CURVE_T"
    Public TABLE_AMCA_CATALOG_LWA_CURVE_T_NONE As String = "AMCA_CATALOG_LWA_CURVE_T_NONE"

    Public TABLE_AMCA_CATALOG_T_NONE As String = "AMCA_CATALOG_T_NONE"

    Public TABLE_SYSTEM_WINDOWS_COLOR_T As String = "SYSTEM_WINDOWS_COLOR_T"

    Public TABLE_GRID_LINE_DEFINE_T As String = "GRAPH_GRID_LINE_DEFINE_T"

    Public TABLE_FAN_DATA_STD_DWG_LIST_T As String = "FAN_DATA_STD_DWG_LIST_T"

    Public TABLE_FAN_PER_CURVE_T As String = "FAN_PER_CURVE_T"
    Public TABLE_FAN_PER_SEARCH_T As String = "FAN_PER_SEARCH_T"

    Public TABLE_CUST_MANAGER_T As String = "CUST_MANAGER_T"
    Public TABLE_CUST_SALE_VIEW As String = "CUST_SALE_VIEW"
    Public TABLE_CUST_T As String = "CUST_T"

    ''' <summary>
    ''' These names contain non-ASCII characters and are used verbatim, so file encoding must be
    ''' kept when this file is edited.
    ''' </summary>
    Public TABLE_계약_출고_View As String = "_계약_출고_View"
    Public TABLE_계약마스터_View As String = "계약마스터_View"
    Public TABLE_계약품목_View As String = "계약품목_View"

    ''' <summary>
    ''' Names ending in _View address views rather than tables, so any code that writes through them
    ''' depends on whether the database permits it.
    ''' </summary>
    Public TABLE_SALE_PROJECT_View As String = "SALE_PROJECT_View"
    Public TABLE_SALE_PROJECT_ITEM_View As String = "SALE_PROJECT_ITEM_View"
    Public TABLE_SALE_QM_WORK_TEST_View As String = "SALE_QM_WORK_TEST_View"

    Public TABLE_SALE_TRAN_MASTER_View As String = "SALE_TRAN_MASTER_View"
    Public TABLE_SALE_TRAN_DETAIL_View As String = "SALE_TRAN_DETAIL_View"
    Public TABLE_SALE_COLLECT_View As String = "SALE_COLLECT_View"

    Public TABLE_SALE_TAX_MASTER_View As String = "SALE_TAX_MASTER_View"
    Public TABLE_SALE_TAX_DETAIL_View As String = "SALE_TAX_DETAIL_View"


    Public TABLE_MANAGER_SCHEDULE_T As String = "MANAGER_SCHEDULE_T"

    Public TABLE_USER_EXIST_View_Use As String = "USER_EXIST_View_Use"
    Public TABLE__계약_출하_SUM_View As String = "_계약_출하_SUM_View"


    Public TABLE_f_SALE_LIST As String = "f_SALE_LIST"

    ''' <summary>
    ''' Both arrays are Nothing until they are sized or assigned, and indexing them or calling
    ''' UBound on them before then throws.
    ''' </summary>
    Public SYSTEM_DEF_TABLE_T_REC() As _AHU_DEF_TABLE_T_RECORD
    Public SYSTEM_DEF_DESIGN_REC() As _AHU_DEF_COMBO_LIST_T_RECORD

    '2016 09 13 
    Public M_Frm As frm_MainForm
    ''' <summary>
    ''' Starts as False and keeps whatever value other code last stored.
    ''' </summary>
    Public M_FRM_AUTO_SEARCH As Boolean = False

    ''' <summary>
    ''' Initialised to 125 and 1.2. Being ordinary fields, they can be overwritten at runtime, and
    ''' every reader then sees the new value.
    ''' </summary>
    Public DEFAULT_POWER_CORRECTION As Double = 125
    Public DEFAULT_AIR_DENCITY As Double = 1.2

    ''' <summary>
    ''' Working record for a whole project and its fan selection, held in the single shared instance
    ''' _MAIN_FORM_TABLE_T_REC. Fields written through that module field change the shared copy.
    ''' Assigning it to a local variable makes a detached copy whose edits never reach the shared
    ''' one.
    ''' </summary>
    Public Structure _MAIN_FORM_TABLE_T_RECORD

        Public PRJ_NO As String
        Public PRJ_OWNER As String
        Public PRJ_CUSTOMER As String

        Public PRJ_PROJECT_NAME As String
        Public PRJ_EQUIP_NAME As String
        Public PRJ_EQUIP_NO As String
        Public PRJ_SITE As String
        Public PRJ_SERVICE_AREA As String
        Public PRJ_QTY_OPERRATE As String
        Public PRJ_QTY_STANBY As String

        Public PRJ_DATE As String

        Public PRJ_PER_CREATION As String
        Public PRJ_PER_CHECKED As String
        Public PRJ_PER_APPROVAL As String
        Public PRJ_PER_CUSTOMER As String
        Public PRJ_PER_USER As String
        Public PRJ_REMARK As String
        ''' <summary>
        ''' Nothing in a new record until it is sized or assigned. A structure copy shares this
        ''' array with the original.
        ''' </summary>
        Public PRJ_REMARK_SEPERATE() As String

        Public PRJ_REFERENCE As String
        Public APPROVAL_LINE_PRINT As Integer

        Public FAN_TYPE As String
        Public FAN_TYPE_DETAIL As String
        Public FAN_MOTOR As Integer
        Public FAN_MOTOR_DESC As String
        Public FAN_DIRECTION As String
        Public FAN_MOTOR_DIR As Integer

        '2016 09 14 
        Public FANINITIAL As String
        'OPERATION 
        Public DESIGN_OPER_PURPOSE As Integer
        Public DESIGN_OPER_TEMP_AT_MAX As Integer
        Public DESIGN_OPER_TEMP As Double
        Public DESIGN_OPER_TEMP_OPERATION As String 'temperature_data '
        Public DESIGN_OPER_REL_HUMIDYTY As String
        Public DESIGN_OPER_SPEC_WEIGHT As String 'specific_weight TEXT
        Public DESIGN_OPER_INSTALL As Integer ' CMB
        Public DESIGN_OPER_AIR_CMM_INPUT As Double
        Public DESIGN_OPER_AIR_CMM_UNIT As String '' cmb air_cmm 
        Public DESIGN_OPER_AIR_CMM As Double
        Public DESIGN_OPER_AIR_PRESS_INPUT As Double
        Public DESIGN_OPER_AIR_PRESS_IN_INPUT As Double
        Public DESIGN_OPER_AIR_PRESS_SUM As Double
        Public DESIGN_OPER_AIR_PRESS_MMAQ As Double
        Public DESIGN_OPER_AIR_PRESS_UNIT As String 'lbcb_pr_p lbcb_pr_p_inch_in
        Public DESIGN_OPER_AIR_TOT_PRESS As Integer
        Public DESIGN_OPER_AIR_VANE As Integer
        Public DESIGN_OPER_AIR_FLOW_RATE_IGNORE As Integer
        'MOTOR
        Public MOTOR_KW As Double
        ''' <summary>
        ''' Present only in this record, alongside MOTOR_KW; the default record carries no
        ''' horsepower field.
        ''' </summary>
        Public MOTOR_HP As Double
        Public MOTOR_POLE As Integer
        Public MOTOR_PHASE As Integer
        Public MOTOR_FREQUENCY As Integer ' lbcb_frequency_50HZ_60HZ
        Public MOTOR_VOLT As Integer
        Public MOTOR_VOLT1 As String
        Public MOTOR_LOCATION As Integer
        Public MOTOR_ENCLOSURE_COOLING As String
        Public MOTOR_PROTECTION_GRADE As String
        Public MOTOR_SERVICE_FACTOR As String
        Public POWER_FACTOR_CHECK As Integer
        Public POWER_FACTOR As Double
        Public MOTOR_STARTING As Integer 'lbcb_direct_sta_dol mold저온 r1 H r3 O r4 X  mold고온 r1 r2 O
        Public MOTOR_ROTOR_TYPE As String
        Public MOTOR_AMBIENT_TEMP As String
        Public MOTOR_ALTITUDE As String
        Public MOTOR_AREA_CLASS As String
        Public MOTOR_STARTING_CURRENT As String
        Public MOTOR_MANUFACTURE As String
        Public MOTOR_PERMI_COLD As String
        Public MOTOR_PERMI_HOT As String
        Public MOTOR_PAINT As String
        Public MOTOR_EFFICIENCY_GRADE As String
        Public MOTOR_APPLICATION_STD As String
        'FAN CONSTRUCTION   
        Public CONST_INLET_TYPE As Integer
        Public CONST_FAN_MODEL_NAME As String
        Public CONST_IMPPELLER_TYPE As String
        Public CONST_IMPPELLER_DIA As Double
        Public CONST_IMPPELLER_TIP_SPEED As Double
        Public CONST_SIZE_INLET As String
        Public CONST_SIZE_OUTLET As String
        Public CONST_SIZE_AREA As String
        Public CONST_CASING_SPLIT As Integer
        Public CONST_NO_OF_STAGE As Integer
        Public CONST_BEARING_POWER_SIDE As String
        Public CONST_BEARING_POWER_SIDE_UN As String
        Public CONST_COOLING_METHOD As Integer
        Public CONST_COOLING_WATER_LPM As Double
        Public CONST_LUBRICANT_TYPE As Integer
        Public CONST_SHAFT_SEAL As Integer
        'ACCESSORY
        Public ACCESSORY_VIVRATION_YESNO As Integer
        Public ACCESSORY_VIVRATION_TYPE As Integer
        Public ACCESSORY_VIVRATION_BASE_YESNO As Integer
        Public ACCESSORY_SILENCER As Integer
        Public ACCESSORY_FILTER As Integer
        Public ACCESSORY_BIRD_SCREEN As Integer
        Public ACCESSORY_ACCESS_DOOR As Integer
        Public ACCESSORY_JOINT_POSITION As Integer
        Public ACCESSORY_JOINT_TYPE As Integer
        Public ACCESSORY_DAMPER_INLET_YESNO As Integer
        Public ACCESSORY_DAMPER_INLET_TYPE As Integer
        Public ACCESSORY_DAMPER_OUTLET_YESNO As Integer
        Public ACCESSORY_DAMPER_OUTLET_TYPE As Integer
        Public ACCESSORY_DISCONNECTION_YESNO As Integer
        Public ACCESSORY_LOCAL_OPERATING_YESNO As Integer
        Public ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO As Integer
        Public ACCESSORY_LOUVER_YESNO As Integer
        Public ACCESSORY_COUNTER_FLANGE_YESNO As Integer
        Public ACCESSORY_FAN_CASING_DRAIN_YESNO As Integer
        Public ACCESSORY_SPARE_PART_YESNO As Integer
        Public ACCESSORY_BELTCOVER_YESNO As Integer
        'MATERIAL 
        Public MATERIAL_CASING As String
        Public MATERIAL_BOSS As String
        Public MATERIAL_DAMPER As String
        Public MATERIAL_FANBASE As String
        Public MATERIAL_IMPELLER As String
        Public MATERIAL_SHAFT As String
        Public MATERIAL_JOINT As String
        Public MATERIAL_ISOLATOR_BASE As String
        'WEIGHT_LOADING 
        Public LOADING_WEIGHT_FAN As Double
        Public LOADING_WEIGHT_DRIVER As Double
        Public LOADING_WEIGHT_ETC As Double
        Public LOADING_WEIGHT_TOTAL As Double
        ' PAINTING
        Public PAINTING_PRIMER As String
        Public PAINTING_PRIMER_1ST As String
        Public PAINTING_PRIMER_2ND As String
        Public PAINTING_PRIMER_FINAL As String
        Public PAINTING_TYPE As String
        'AUTO_SEARCH 제어 
        Public SelectedModelIndex As Integer
        Public FAN_INFO_NO As Integer
        Public FAN_DEFINE_NO As Integer

        Public WING_CNT As Integer

        ''' <summary>
        ''' Starts as False, and the drawing folder and names start as Nothing in a new record.
        ''' </summary>
        Public STD_DWG_EXIST As Boolean
        Public STD_DWG_FOLDER As String
        Public STD_DWG_NAME As String
        Public STD_DWG_FULL_NAME As String

    End Structure
    ''' <summary>
    ''' The single shared instance of the main record. Because it is a module field, code like
    ''' _MAIN_FORM_TABLE_T_REC.MOTOR_KW = 5 changes it in place.
    ''' </summary>
    Public _MAIN_FORM_TABLE_T_REC As _MAIN_FORM_TABLE_T_RECORD

    ''' <summary>
    ''' A field may appear before its structure's declaration, because member order does not matter
    ''' in a module. This is one shared instance, and copying it to a local detaches the copy.
    ''' </summary>
    Public _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD As TABLE_FAN_PRJ_SUB_ISOL_T_RECORD
    ''' <summary>
    ''' Nearly every field is a String, even weights and sizes, so numeric use needs a conversion
    ''' that fails on text that is not a number.
    ''' </summary>
    Public Structure TABLE_FAN_PRJ_SUB_ISOL_T_RECORD


        Public PRJ_NO As String
        Public SAVE_ As Boolean
        Public CBO_MAKER As String
        Public CBO_MODEL As String
        Public CBO_DELTA1 As String
        Public CBO_DELTA2 As String
        Public ISOL_QTY As String
        Public WEIGHT_BASE As String
        Public WEIGHT_BKT As String
        Public WEIGHT_CONCRET As String
        Public SIZE_1 As String
        Public SIZE_2 As String
        Public FAN_CODE As String

    End Structure

    ''' <summary>
    ''' Shared single instance of the record below; SOUND1 and SOUND2 inside it are Nothing until
    ''' assigned.
    ''' </summary>
    Public _MAIN_SUB_PRJ_SUB_VIVLATION_T As TABLE_FAN_PRJ_SUB_VIVLATION_T_RECORD
    Public Structure TABLE_FAN_PRJ_SUB_VIVLATION_T_RECORD
        Public PRJ_NO As String
        Public SAVE_ As Boolean
        Public AHU_LENGTH As Double
        Public AHU_WIDTH As Double
        Public AHU_HEIGHT As Double
        Public AHU_DAMPER_X As Double
        Public AHU_DAMPER_Y As Double
        Public AHU_CASING_THICK As Double
        Public AHU_CASING_MATERIAL As String
        Public AHU_CASING_ANTI_MATERIAL As String
        ''' <summary>
        ''' Two arrays with no length set here. A structure copy shares the same arrays with the
        ''' original rather than duplicating them.
        ''' </summary>
        Public SOUND1() As Double
        Public SOUND2() As Double
    End Structure

    ''' <summary>
    ''' All three arrays are Nothing until ReDim or assignment. Element fields can be changed in
    ''' place through arr(i).Field, because an array element is a variable, not a copy.
    ''' </summary>
    Public _FAN_PRJ_DESIGN_DEFAULT_T_REC() As _FAN_PRJ_DESIGN_DEFAULT_T_RECORD
    Public _RECORD_DEF_TABLE() As _AHU_DEF_TABLE_T_RECORD 'TABLE_NAME
    Public _AHU_DEF_COMBO_LIST_REC() As _AHU_DEF_COMBO_LIST_T_RECORD 'TABLE_NAME
    ''' <summary>
    ''' Three Double fields per row, each 0 in a fresh value; the rows are kept in
    ''' FAN_AIR_SELECT_REC.
    ''' </summary>
    Public Structure _FAN_AIR_SELECT_T
        Public 정압 As Double
        Public 출구_MIN As Double
        Public 출구_MAX As Double
    End Structure
    ''' <summary>
    ''' One fan type's descriptive row. Several entries named like names (FanDefaultDName,
    ''' FanAsmNameDefault) are declared Integer, so they hold numbers, not text.
    ''' </summary>
    Public Structure _FAN_INFO
        Public DISP_SEQ As Integer
        Public FanInitial As String
        Public FAN_DEFINE_NO As Integer
        Public FanName As String
        Public FanDName As String
        Public FanAsmName As String
        Public FanDefaultDName As Integer
        Public FanAsmNameDefault As Integer
        Public Fan_DType As String
        Public FAN_IMPELLER_TYPE As String
        Public ShaftNo As Integer
        Public ShaftNo_ETC As Integer
        Public Fan_Select As String
        Public tooltip As String
        Public MOTOR As String
        Public TOCHUL As String
        Public FAN_PRJ_DESIGN_DEFAULT_NO As Integer
        Public USE_OK As Integer
    End Structure
    ''' <summary>
    ''' Both arrays are Nothing until sized or assigned.
    ''' </summary>
    Public _FAN_INFO_REC() As _FAN_INFO
    Public FAN_AIR_SELECT_REC() As _FAN_AIR_SELECT_T

    ''' <summary>
    ''' Comes from System.Drawing.Printing. It is Nothing until some code assigns a PrinterSettings
    ''' object, so readers must check it first.
    ''' </summary>
    Public PRT_result As PrinterSettings

    ''' <summary>
    ''' Element 0 is blank, so the sixteen direction codes sit at indices 1 to 16. The array runs
    ''' parallel to FAN_DIR_STRING_DESCRIPT: index 5 gives "CW360" here and "Clockwise Up Blast CW
    ''' 360" there.
    ''' </summary>
    Public FAN_DIR_STRING() As String = {"", _
        "CCW90", _
        "CW90", _
        "CW270", _
        "CCW270", _
        "CW360", _
        "CCW360", _
        "CCW180", _
        "CW180", _
        "CCW135", _
        "CW135", _
        "CW315", _
        "CCW315", _
        "CCW45", _
        "CW45", _
        "CW225", _
        "CCW225"}

    ''' <summary>
    ''' Each description ends with the code at the same index of FAN_DIR_STRING, in spaced form.
    ''' Adding, removing or reordering an entry in one array without the other breaks that pairing.
    ''' </summary>
    Public FAN_DIR_STRING_DESCRIPT() As String = {"", _
        "Counterclockwise Top Horizontal CCW 90", _
        "Clockwise Top Horizontal CW 90", _
        "Clockwise Bottom Horizontal CW 270", _
        "Counterclockwise Bottom Horizontal CCW 270", _
        "Clockwise Up Blast CW 360", _
        "Counterclockwise Up Blast CCW 360", _
        "Counterclockwise Down Blast CCW 180", _
        "Clockwise Down Blast CW 180", _
        "Counterclockwise Top Angular Down CCW 135", _
        "Clockwise Top Angular Down CW 135", _
        "Clockwise Bottom Angular Up CW 315", _
        "Counterclockwise Bottom Angular Up CCW 315", _
        "Counterclockwise Top Angular Up CCW 45", _
        "Clockwise Top Angular Up CW 45", _
        "Clockwise Bottom Angular Down CW 225", _
        "Counterclockwise Bottom Angular Down CCW 225"}

    ''' <summary>
    ''' Shaft and bearing dimensions for one fan. As a value type it is copied on assignment, and a
    ''' fresh value has 0 in every Double, Nothing in every String and False in Save.
    ''' </summary>
    Public Structure _FAN_SHAFTINFO_T
        Public PrjNo As Integer
        Public HalfBearingNumber As String '베어링품번
        Public BearingNumber As String '베어링품번
        Public BearingJiJiDae As String '베어링지지대 영문 Para
        Public Type As String
        Public LowLength As Double '하단부치수

        Public 팬호칭경 As Double
        Public 팬유효피치경 As Double
        Public 모터호칭경 As Double  '520
        Public 모터유효피치경 As Double  '607.5

        Public LengthA As Double  '155.0
        Public LengthB As Double  '780.0
        Public LengthC As Double  '275.0

        Public SHAFT_DIA As Double 'NOMALSHAFT_DIA
        Public SHAFT_DIA_PULLEY As Double 'PULLEY가 들어가는 SHAFT 경  170 135  155
        ''' <summary>
        ''' Defaults to False in a new value.
        ''' </summary>
        Public Save As Boolean
    End Structure

    ''' <summary>
    ''' A mutable Double starting at 3800; any code that changes it affects every later reader.
    ''' </summary>
    Public MAX_SEARCH_RPM As Double = 3800
    ''' <summary>
    ''' Starts at 0, the Integer default, until assigned.
    ''' </summary>
    Public FIRST_NO As Integer
End Module
