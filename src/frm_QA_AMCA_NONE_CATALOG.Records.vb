' Handles one catalog record on the form: showing it, saving it as a new or existing entry, and
' deleting it. CATALOG_DISP pairs each entry control with a named column of the catalog grid
' CATGRID_T at one row. The grid's SelectionChanged handler drives it: it clears the curve table
' reference, redisplays the selected row, and then draws the performance graph or paints the graph
' box blank. The save buttons ask for confirmation and pass to SAVE_CATALOG_DATA. The delete
' button removes the record's rows from two tables through OleDb commands on SQL_CON and reloads
' the list.
Imports System.Data.OleDb

Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks a fixed list of control and column pairs for one grid row. ROW_NO of -1, the default,
    ''' means the grid's current row. GRID_SET picks the helper: Grid_Set_Data when True, Grid_Data
    ''' when False. Only the False branch goes on to refresh the performance view and reopen the
    ''' curve table, so callers that want the display side effects must leave GRID_SET False.
    ''' </summary>
    Public Sub CATALOG_DISP(Optional ByVal ROW_NO As Integer = -1, Optional ByVal GRID_SET As Boolean = False)

        ' With no rows there is nothing to pair, so the method returns before any control is
        ' touched. This also keeps ROW_NO from naming a row that does not exist.
        If CATGRID_T.RowCount <= 0 Then Exit Sub

        ' Any negative ROW_NO falls back to the current row, not only the default -1. If no row is
        ' current, the method returns without doing anything. For example, a call with no
        ' arguments while the grid's second row is current uses index 1.
        If ROW_NO < 0 Then
            If CATGRID_T.CurrentRow Is Nothing Then Exit Sub

            ROW_NO = CATGRID_T.CurrentRow.Index
        End If


        ' Three holders are declared because the controls are of three kinds: Label, ComboBox and
        ' TextBox. Each holder is reassigned before every pair. CAT_VALUE carries one field's text
        ' at a time.
        Dim OBJECT_NM As Label
        Dim CAT_VALUE As String
        Dim OBJECT_CB As ComboBox
        Dim OBJECT_TB As TextBox

        ' Both branches visit the same controls with the same column names in the same order. When
        ' a field is added, it must be added to both lists, or one direction will silently skip
        ' it.
        If GRID_SET Then

            ' Each pair follows the same three steps: read the control's Text into CAT_VALUE, call
            ' the grid helper with the column name and row, then write CAT_VALUE back to the
            ' control. The write-back only carries a change if the helper modifies its first
            ' argument. The catalog number is shown in a Label, so its Text is set in code and
            ' never typed in.
            OBJECT_NM = TB_CAT_NO
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "CAT_NO", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            ' TB_FANTYPE, TB_FAN_TYPE_DETAIL, TB_FANSIZE and TB_FAN_ANGLE are ComboBoxes. Their
            ' Text is used, not SelectedItem, so a value that is not in the list still passes
            ' through unchanged.
            OBJECT_CB = TB_FANTYPE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "FANTYPE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_FAN_TYPE_DETAIL
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "FAN_TYPE_DETAIL", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_FANSIZE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "FANSIZE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_FAN_ANGLE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "FAN_ANGLE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = TB_FANMODEL
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "FANMODEL", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_FANSERIES
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "FANSERIES", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_VERSION
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "VERSION", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_CB = TB_WHEEL_DIA
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "WHEEL_DIA", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = TB_TIP_SPEED
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "TIP_SPEED", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_DIM_OUT_X
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "DIM_OUT_X", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_DIM_OUT_Y
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "DIM_OUT_Y", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_DIM_OUT_AREA
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "DIM_OUT_AREA", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS1
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "CLASS1", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS2
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "CLASS2", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS1_CONST
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "CLASS1_CONST", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS2_CONST
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "CLASS2_CONST", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_LIST_CMM
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "LIST_CMM", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_LIST_MMAQ
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "LIST_MMAQ", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_MMAQ_DIFF
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MMAQ_DIFF", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_LIST_RPM
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_LIST_RPM", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE


            ' The G_ fields come in groups for CMM, MMAQ and KW, each with _S, _E and _Q columns.
            ' Each control name matches its column name apart from the TB_ prefix.
            OBJECT_TB = TB_G_CMM_S
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_CMM_S", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_CMM_E
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_CMM_E", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_CMM_Q
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_CMM_Q", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_MMAQ_S
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_MMAQ_S", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_MMAQ_E
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_MMAQ_E", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_MMAQ_Q
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_MMAQ_Q", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_KW_S
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_KW_S", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_KW_E
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_KW_E", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_KW_Q
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_KW_Q", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_LIST_EFF
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_LIST_EFF", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_LIST_EFF_PT
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "G_LIST_EFF_PT", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            ' The minimum and maximum fields are Labels like the catalog number. They are filled
            ' only through this pairing, not by user input.
            OBJECT_NM = TB_MIN_CMM
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MIN_CMM", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_CMM
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MAX_CMM", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MIN_MMAQ
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MIN_MMAQ", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_MMAQ
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MAX_MMAQ", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MIN_KW
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MIN_KW", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_KW
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MAX_KW", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            ' This is the one pair whose names differ. The controls TB_MIN_ETAT and TB_MAX_ETAT go
            ' with the columns MIN_ETAS and MAX_ETAS. Keep this pairing as it stands when renaming
            ' either the controls or the columns.
            OBJECT_NM = TB_MIN_ETAT
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MIN_ETAS", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_ETAT
            CAT_VALUE = OBJECT_NM.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MAX_ETAS", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            ' The COLOR_ fields and TB_COLOR_USE_RANGE are ComboBoxes. TB_DBA_ADD, between them,
            ' is a TextBox and so uses the TextBox holder.
            OBJECT_CB = TB_COLOR_MMAQ
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "COLOR_MMAQ", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_KW
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "COLOR_KW", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_DBA
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "COLOR_DBA", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_EFF
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "COLOR_EFF", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = TB_DBA_ADD
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "DBA_ADD", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_USE_RANGE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "COLOR_USE_RANGE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            ' The MARGINE_ controls have no TB_ prefix. Their names equal their column names
            ' exactly.
            OBJECT_TB = MARGINE_DOWN
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MARGINE_DOWN", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_UP
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MARGINE_UP", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_LR
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MARGINE_LR", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_LRLEFT
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MARGINE_LRLEFT", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE


            OBJECT_TB = MARGINE_LRRIGHT
            CAT_VALUE = OBJECT_TB.Text
            Grid_Set_Data(CAT_VALUE, CATGRID_T, "MARGINE_LRRIGHT", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE


        Else
            ' This is the same list as the GRID_SET branch, but each pair calls Grid_Data instead.
            ' Any change to a column name, such as MIN_ETAS, has to be made here too.
            OBJECT_NM = TB_CAT_NO
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "CAT_NO", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_CB = TB_FANTYPE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "FANTYPE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_FAN_TYPE_DETAIL
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "FAN_TYPE_DETAIL", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_FANSIZE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "FANSIZE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_FAN_ANGLE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "FAN_ANGLE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = TB_FANMODEL
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "FANMODEL", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_FANSERIES
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "FANSERIES", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_VERSION
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "VERSION", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_CB = TB_WHEEL_DIA
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "WHEEL_DIA", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = TB_TIP_SPEED
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "TIP_SPEED", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_DIM_OUT_X
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "DIM_OUT_X", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_DIM_OUT_Y
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "DIM_OUT_Y", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_DIM_OUT_AREA
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "DIM_OUT_AREA", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS1
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "CLASS1", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS2
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "CLASS2", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS1_CONST
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "CLASS1_CONST", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_CLASS2_CONST
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "CLASS2_CONST", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_LIST_CMM
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "LIST_CMM", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_LIST_MMAQ
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "LIST_MMAQ", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_MMAQ_DIFF
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MMAQ_DIFF", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_LIST_RPM
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_LIST_RPM", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE


            OBJECT_TB = TB_G_CMM_S
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_CMM_S", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_CMM_E
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_CMM_E", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_CMM_Q
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_CMM_Q", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_MMAQ_S
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_MMAQ_S", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_MMAQ_E
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_MMAQ_E", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_MMAQ_Q
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_MMAQ_Q", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_KW_S
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_KW_S", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_KW_E
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_KW_E", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_KW_Q
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_KW_Q", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_LIST_EFF
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_LIST_EFF", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = TB_G_LIST_EFF_PT
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "G_LIST_EFF_PT", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_NM = TB_MIN_CMM
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MIN_CMM", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_CMM
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MAX_CMM", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MIN_MMAQ
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MIN_MMAQ", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_MMAQ
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MAX_MMAQ", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MIN_KW
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MIN_KW", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_KW
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MAX_KW", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MIN_ETAT
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MIN_ETAS", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_NM = TB_MAX_ETAT
            CAT_VALUE = OBJECT_NM.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MAX_ETAS", ROW_NO)
            OBJECT_NM.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_MMAQ
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "COLOR_MMAQ", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_KW
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "COLOR_KW", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_DBA
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "COLOR_DBA", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_EFF
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "COLOR_EFF", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = TB_DBA_ADD
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "DBA_ADD", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_CB = TB_COLOR_USE_RANGE
            CAT_VALUE = OBJECT_CB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "COLOR_USE_RANGE", ROW_NO)
            OBJECT_CB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_DOWN
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MARGINE_DOWN", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_UP
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MARGINE_UP", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_LR
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MARGINE_LR", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            OBJECT_TB = MARGINE_LRLEFT
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MARGINE_LRLEFT", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE


            OBJECT_TB = MARGINE_LRRIGHT
            CAT_VALUE = OBJECT_TB.Text
            Grid_Data(CAT_VALUE, CATGRID_T, "MARGINE_LRRIGHT", ROW_NO)
            OBJECT_TB.Text = CAT_VALUE

            ' This runs only after every control has been filled, so the view it refreshes sees
            ' the values of the selected row.
            VIEW_성능표_DISPLAY()

            ' The curve table is opened with the catalog number just written into TB_CAT_NO, so it
            ' follows whichever row is displayed. The selection handler sets DB_CURVE to Nothing
            ' before calling here.
            DBA_OPEN_TABLE(DB_CURVE, TB_CAT_NO.Text, False)
        End If

    End Sub

    ''' <summary>
    ''' Fires when the grid selection moves, including when code selects a row. It redisplays that
    ''' row through CATALOG_DISP and then either draws the graph from CurveDataGrid or blanks the
    ''' graph box.
    ''' </summary>
    Private Sub CATGRID_T_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CATGRID_T.SelectionChanged
        ' Under Mono the grid also raises this while the closing form disposes it.
        If Disposing Then Exit Sub
        ' FORM_LOADING stays False while CATALOG_DISP fills the controls and returns to True once
        ' the fill is done. Any code that reads this flag during the fill sees False.
        FORM_LOADING = False
        ' The previous record's curve table reference is dropped first. CATALOG_DISP's display
        ' branch then passes DB_CURVE to DBA_OPEN_TABLE for the new catalog number.
        DB_CURVE = Nothing

        CATALOG_DISP()


        FORM_LOADING = True

        ' The graph point readout is cleared on every selection, whether or not a graph is drawn,
        ' so no text from the previous record stays on screen.
        GRAPH_PT_DISP.Text = ""

        ' FORM_LOADING was set True two lines above, so the choice depends on CurveDataGrid having
        ' rows. With no rows, the graph box is painted white instead of keeping the previous
        ' record's curve.
        If CurveDataGrid.RowCount > 0 And FORM_LOADING = True Then
            DrawGraph_GRAPH()
        Else
            ' The bitmap is sized to the picture box's current client dimensions. For a box 400 by
            ' 300, the blank image is 400 by 300 pixels filled with white.
            Dim MyBitmap As New Bitmap(pbGraph_VIEW.Width, pbGraph_VIEW.Height)
            Dim myColor As System.Drawing.Color = Color.White
            Dim myGraphics As Graphics = Graphics.FromImage(MyBitmap)

            MyBitmap.SetResolution(pbGraph_VIEW.Height, pbGraph_VIEW.Width)

            myGraphics.Clear(myColor)
            ' The Graphics object is disposed as soon as the clear is finished. The bitmap stays
            ' valid and becomes the box's background.
            myGraphics.Dispose()
            ' The old background is saved before the new bitmap is assigned and disposed only
            ' afterwards. This way the picture box never points at a disposed image, and repeated
            ' selections do not leave earlier bitmaps undisposed.
            Dim oldImage As Image = Me.pbGraph_VIEW.BackgroundImage
            Me.pbGraph_VIEW.BackgroundImage = MyBitmap
            If oldImage IsNot Nothing Then oldImage.Dispose()
            pbGraph_VIEW.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Saves the form's current contents as a new catalog entry. A Yes/No prompt comes first, and
    ''' answering No leaves everything untouched.
    ''' </summary>
    Private Sub BT_INSERT_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE_INSERT.Click
        If Main_Function.MY_MSG_BOX("현재 작업하신 내용을 신규로 저장하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        ' The first argument is True here and False in the update handler. The second argument is
        ' True in both, so the two buttons differ only in that first flag.
        SAVE_CATALOG_DATA(True, True)
    End Sub

    ''' <summary>
    ''' Saves over the existing catalog entry. The confirmation message includes TB_CAT_NO's current
    ''' text, so the user sees which number will be written.
    ''' </summary>
    Private Sub BT_UPDATE_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE_UPDATE.Click
        If Main_Function.MY_MSG_BOX("현재 작업하신 내용을 기존 카다로그번호(" & TB_CAT_NO.Text & ")로 저장하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        ' Same call as the insert button, except the first flag is False.
        SAVE_CATALOG_DATA(False, True)
    End Sub

    ''' <summary>
    ''' Deletes the displayed catalog number from the chart table and then from the catalog table,
    ''' reloads the list through DATA_DISP, and logs the action through USER_LOGIN_HST.
    ''' </summary>
    Private Sub BT_DELETE_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE_DELETE.Click
        Dim cmd As OleDbCommand
        Dim SAVE_STR As String

        ' From here on, any runtime error jumps to ERROR_MSG. That covers the prompt, both
        ' deletes, the reload and the logging.
        On Error GoTo ERROR_MSG

        If Main_Function.MY_MSG_BOX("현재 작업하신 내용을 기존 카다로그번호(" & TB_CAT_NO.Text & ")로 삭제하시겠습니까?", vbYesNo) = vbNo Then Exit Sub

        ' Val takes the leading numeric part of TB_CAT_NO's text. That number's string form is
        ' then put between quotes in the WHERE clause. For example, a catalog number of 105 yields
        ' WHERE CAT_NO = '105'.
        SAVE_STR = "DELETE FROM " _
                        & TABLE_AMCA_CATALOG_CHART_T_NONE _
                        & " WHERE CAT_NO = " & "'" & Val(TB_CAT_NO.Text) & "'"
        ' The command runs on the shared SQL_CON connection. That connection must already be open
        ' when the button is clicked.
        cmd = New OleDbCommand(SAVE_STR, SQL_CON)
        cmd.ExecuteNonQuery()

        ' The catalog table row is deleted second, with the same key. The two commands run
        ' separately, so if this one fails, the chart table deletion has already been carried out
        ' when control reaches ERROR_MSG.
        SAVE_STR = "DELETE FROM " _
                        & TABLE_AMCA_CATALOG_T_NONE _
                        & " WHERE CAT_NO = " & "'" & Val(TB_CAT_NO.Text) & "'"
        cmd = New OleDbCommand(SAVE_STR, SQL_CON)
        cmd.ExecuteNonQuery()

        ' Reloads the list after both deletes, so the grid no longer shows the removed number.
        ' This in turn raises selection changes that redisplay whichever row becomes current.
        DATA_DISP("")

        ' Logging happens only after both deletes and the reload succeed. An error earlier in the
        ' handler skips it.
        USER_LOGIN_HST("비암카타입 카다로그생성", "삭제")
        ' Leaving here stops a successful delete from falling through into the error message block
        ' below.
        Exit Sub
' Shows the error number and description from Err in a message box. The handler then ends without
' retrying or rolling back any command that already ran.
ERROR_MSG:
        Call Main_Function.MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                        "[에러내용]:[" & Err.Description & "]")
    End Sub
End Class
