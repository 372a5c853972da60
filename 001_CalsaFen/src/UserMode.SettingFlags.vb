' Converts between the settings form's controls and the packed integer flags and hex byte strings
' that carry those settings. The _Write functions read combo box text or check box state and OR
' one bit per choice into an Integer. The _Update functions take such a flag value and set a
' control's Text, Checked or Enabled from its bits. The Get functions turn a hex string whose byte
' pairs run least significant first into a number. No state is kept between calls: each method
' creates its own CommonLib only to log a caught exception, then returns -1 (or 0 for the unsigned
' parsers) instead of throwing. Every string test here goes through String.Equals, which compares
' ordinally, so Option Compare Text (which governs VB operators such as = on strings) does not
' change those results.
Option Compare Text

Partial Public Class UserMode

    ''' <summary>
    ''' OK indicate setting write
    ''' </summary>
    ''' <param name="MF">RalsanexForm class</param>
    ''' <param name="pOKIndicateComboBox1">combobox control</param>
    ''' <param name="pOKIndicateComboBox2">combobox control</param>
    ''' <param name="pOKIndicateComboBox3">combobox control</param>
    ''' <param name="pOKIndicateComboBox4">combobox control</param>
    ''' <param name="pOKIndicateComboBox5">combobox control</param>
    ''' <param name="pOKIndicateComboBox6">combobox control</param>
    ''' <param name="pOKIndicateComboBox7">combobox control</param>
    ''' <returns>OK indicate setting value</returns>
    Public Function OKIndicateSetting_Write(ByVal MF As RalsanexForm _
                                            , ByVal pOKIndicateComboBox1 As System.Windows.Forms.ComboBox _
                                            , ByVal pOKIndicateComboBox2 As System.Windows.Forms.ComboBox _
                                            , ByVal pOKIndicateComboBox3 As System.Windows.Forms.ComboBox _
                                            , ByVal pOKIndicateComboBox4 As System.Windows.Forms.ComboBox _
                                            , ByVal pOKIndicateComboBox5 As System.Windows.Forms.ComboBox _
                                            , ByVal pOKIndicateComboBox6 As System.Windows.Forms.ComboBox _
                                            , ByVal pOKIndicateComboBox7 As System.Windows.Forms.ComboBox _
                                            ) As Integer

        ' Each of the seven combo boxes owns two adjacent bits: combo n sets bit value 2^(2n-2)
        ' for the flash item or 2^(2n-1) for the light item, and text matching neither item leaves
        ' both bits clear. Valid results therefore range from 0 to 16383, which keeps the -1 error
        ' result distinct from any real setting.
        Dim iWriteData As Integer = 0
        Dim clscomm As New CommonLib

        Try
            ' ElseIf means a combo box can set at most one of its two bits, so a pair never reads
            ' as 3 from this method. Example: combo 1 showing the light item and combo 3 showing
            ' the flash item give 2 Or 16 = 18.
            If (pOKIndicateComboBox1.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 1
            ElseIf (pOKIndicateComboBox1.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 2
            End If

            If (pOKIndicateComboBox2.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 4
            ElseIf (pOKIndicateComboBox2.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 8
            End If

            If (pOKIndicateComboBox3.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 16
            ElseIf (pOKIndicateComboBox3.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 32
            End If

            If (pOKIndicateComboBox4.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 64
            ElseIf (pOKIndicateComboBox4.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 128
            End If

            If (pOKIndicateComboBox5.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 256
            ElseIf (pOKIndicateComboBox5.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 512
            End If

            If (pOKIndicateComboBox6.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 1024
            ElseIf (pOKIndicateComboBox6.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 2048
            End If

            ' The last pair sits at 4096 and 8192, the highest bits this method can produce.
            If (pOKIndicateComboBox7.Text.Equals(MF.LIST_ITEM_FLASH)) Then
                iWriteData = iWriteData Or 4096
            ElseIf (pOKIndicateComboBox7.Text.Equals(MF.LIST_ITEM_LIGHT)) Then
                iWriteData = iWriteData Or 8192
            End If

            ' A combo box whose text matches neither item contributes nothing, which
            ' OKIndicateSetting_Update turns back into the off item.
            Return iWriteData
        Catch ex As Exception
            ' A null combo box raises here; the failure is logged under this method's name with no
            ' extra detail and reported as -1.
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' wait condition setting write
    ''' </summary>
    ''' <param name="MF">RalsanexForm class</param>
    ''' <param name="pWaitConditionComboBox1">combobox control</param>
    ''' <param name="pWaitConditionComboBox2">combobox control</param>
    ''' <param name="pWaitConditionComboBox3">combobox control</param>
    ''' <param name="pWaitConditionComboBox4">combobox control</param>
    ''' <param name="pWaitConditionComboBox5">combobox control</param>
    ''' <param name="pWaitConditionComboBox6">combobox control</param>
    ''' <param name="pWaitConditionComboBox7">combobox control</param>
    ''' <returns>wait condition setting value</returns>
    Public Function WaitConditionSetting_Write(ByVal MF As RalsanexForm _
                                               , ByVal pWaitConditionComboBox1 As System.Windows.Forms.ComboBox _
                                               , ByVal pWaitConditionComboBox2 As System.Windows.Forms.ComboBox _
                                               , ByVal pWaitConditionComboBox3 As System.Windows.Forms.ComboBox _
                                               , ByVal pWaitConditionComboBox4 As System.Windows.Forms.ComboBox _
                                               , ByVal pWaitConditionComboBox5 As System.Windows.Forms.ComboBox _
                                               , ByVal pWaitConditionComboBox6 As System.Windows.Forms.ComboBox _
                                               , ByVal pWaitConditionComboBox7 As System.Windows.Forms.ComboBox _
                                               ) As Integer

        ' Same packing as OKIndicateSetting_Write, with the time item taking the lower bit of each
        ' pair and the switch item the upper one. Example: combo 1 on time and combo 7 on switch
        ' give 1 Or 8192 = 8193.
        Dim iWriteData As Integer = 0
        Dim clscomm As New CommonLib

        Try
            ' The ElseIf keeps each pair to one bit at most, so time and switch are never both
            ' recorded for one combo box.
            If (pWaitConditionComboBox1.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 1
            ElseIf (pWaitConditionComboBox1.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 2
            End If

            If (pWaitConditionComboBox2.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 4
            ElseIf (pWaitConditionComboBox2.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 8
            End If

            If (pWaitConditionComboBox3.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 16
            ElseIf (pWaitConditionComboBox3.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 32
            End If

            If (pWaitConditionComboBox4.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 64
            ElseIf (pWaitConditionComboBox4.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 128
            End If

            If (pWaitConditionComboBox5.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 256
            ElseIf (pWaitConditionComboBox5.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 512
            End If

            If (pWaitConditionComboBox6.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 1024
            ElseIf (pWaitConditionComboBox6.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 2048
            End If

            If (pWaitConditionComboBox7.Text.Equals(MF.LIST_ITEM_TIME)) Then
                iWriteData = iWriteData Or 4096
            ElseIf (pWaitConditionComboBox7.Text.Equals(MF.LIST_ITEM_SWITCH)) Then
                iWriteData = iWriteData Or 8192
            End If

            ' The result lies between 0 and 16383; WaitConditionSetting_Update reads one pair back
            ' when it is in the bit 1 and bit 2 positions.
            Return iWriteData
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' -1 lies outside the range of valid results, so callers can tell it apart.
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' error condition type setting write
    ''' </summary>
    ''' <param name="MF">RalsanexForm class</param>
    ''' <param name="pErrorConditionTypeCheckBox1">checkbox control</param>
    ''' <param name="pErrorConditionTypeCheckBox2">checkbox control</param>
    ''' <param name="pErrorConditionTypeCheckBox3">checkbox control</param>
    ''' <param name="pErrorConditionTypeCheckBox4">checkbox control</param>
    ''' <param name="pErrorConditionTypeCheckBox5">checkbox control</param>
    ''' <param name="pErrorConditionTypeCheckBox6">checkbox control</param>
    ''' <param name="pErrorConditionTypeCheckBox7">checkbox control</param>
    ''' <returns>error condition type setting value</returns>
    Public Function ErrorConditionTypeSetting_Write(ByVal MF As RalsanexForm _
                                                    , ByVal pErrorConditionTypeCheckBox1 As System.Windows.Forms.CheckBox _
                                                    , ByVal pErrorConditionTypeCheckBox2 As System.Windows.Forms.CheckBox _
                                                    , ByVal pErrorConditionTypeCheckBox3 As System.Windows.Forms.CheckBox _
                                                    , ByVal pErrorConditionTypeCheckBox4 As System.Windows.Forms.CheckBox _
                                                    , ByVal pErrorConditionTypeCheckBox5 As System.Windows.Forms.CheckBox _
                                                    , ByVal pErrorConditionTypeCheckBox6 As System.Windows.Forms.CheckBox _
                                                    , ByVal pErrorConditionTypeCheckBox7 As System.Windows.Forms.CheckBox _
                                                    ) As Integer

        ' Check box n maps to bit value 2^(n-1), one bit each, so results run from 0 to 127, and
        ' ErrorConditionType_Update reads the same bits back in the same order. Example: boxes 1,
        ' 3 and 7 checked give 1 + 4 + 64 = 69.
        Dim iWriteData As Integer = 0
        Dim clscomm As New CommonLib

        Try
            ' Only the Checked state counts; a disabled but checked box still sets its bit.
            If (pErrorConditionTypeCheckBox1.Checked = True) Then
                iWriteData = iWriteData Or 1
            End If

            If (pErrorConditionTypeCheckBox2.Checked = True) Then
                iWriteData = iWriteData Or 2
            End If

            If (pErrorConditionTypeCheckBox3.Checked = True) Then
                iWriteData = iWriteData Or 4
            End If

            If (pErrorConditionTypeCheckBox4.Checked = True) Then
                iWriteData = iWriteData Or 8
            End If

            If (pErrorConditionTypeCheckBox5.Checked = True) Then
                iWriteData = iWriteData Or 16
            End If

            If (pErrorConditionTypeCheckBox6.Checked = True) Then
                iWriteData = iWriteData Or 32
            End If

            If (pErrorConditionTypeCheckBox7.Checked = True) Then
                iWriteData = iWriteData Or 64
            End If

            ' With no box checked the result is 0, still a valid value and distinct from the -1
            ' failure result.
            Return iWriteData
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' convert uint
    ''' </summary>
    ''' <param name="strData">byte data</param>
    ''' <returns>value</returns>
    Public Function GetUInteger(ByVal strData As String) As UInteger
        Dim strDataParcel As String = String.Empty
        Dim strDataArray As String = String.Empty
        Dim uiDataArray As UInteger = 0
        Dim iCountWork As Integer = 0
        Dim iLength As Integer = 0
        Dim sbRev As New System.Text.StringBuilder
        Dim clscomm As New CommonLib

        Try
            ' A null strData throws here and ends in the Catch, giving 0.
            iLength = strData.Length()
            ' strData is read as hex text, two characters per byte, least significant byte first;
            ' the loop walks it from the end two characters at a time so the bytes are appended
            ' most significant first, the order Convert.ToUInt32 expects.
            For ii As Integer = iLength - 1 To 0 Step -2
                ' With "34120000", ii takes 7, 5, 3 and 1 and appends "00", "00", "12", "34",
                ' giving "00001234", which parses as 4660. With an odd length the last pass has ii
                ' = 0, so strData(-1) throws and the Catch returns 0.
                strDataParcel = strData(ii - 1) & strData(ii)
                sbRev.Append(strDataParcel)
            Next
            strDataArray = sbRev.ToString()
            ' An empty input leaves the builder empty and the parse throws; non-hex characters or
            ' a value above UInteger.MaxValue also throw, and all of these end in the Catch.
            uiDataArray = Convert.ToUInt32(strDataArray, 16)

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, strData)
            ' The raw input string is logged as the extra detail, and 0 is returned, the same
            ' value a genuine zero input produces.
            Return CType(0, UInteger)
        End Try

        Return uiDataArray
    End Function

    ''' <summary>
    ''' convert long value
    ''' </summary>
    ''' <param name="strData">byte data</param>
    ''' <returns>value</returns>
    Public Function GetULong(ByVal strData As String) As ULong
        Dim strDataParcel As String = String.Empty
        Dim strDataArray As String = String.Empty
        Dim uiDataArray As ULong
        Dim iLength As Integer
        Dim sbRev As New System.Text.StringBuilder
        Dim clscomm As New CommonLib

        Try
            iLength = strData.Length()
            ' Same byte-pair reversal as GetUInteger: "0100000000000000" becomes
            ' "0000000000000001" and parses as 1.
            For ii As Integer = iLength - 1 To 0 Step -2
                strDataParcel = strData(ii - 1) & strData(ii)
                sbRev.Append(strDataParcel)
            Next
            strDataArray = sbRev.ToString()
            ' Up to sixteen hex digits fit a ULong; odd length, empty input, non-hex text or a
            ' larger value all land in the Catch.
            uiDataArray = Convert.ToUInt64(strDataArray, 16)
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, strData)
            ' As in GetUInteger, the input is logged and 0 is returned on any failure.
            Return CType(0, ULong)
        End Try

        Return uiDataArray

    End Function

    ''' <summary>
    ''' convert double value
    ''' </summary>
    ''' <param name="strData">byte data</param>
    ''' <param name="iPlace">decimal digit</param>
    ''' <returns>value</returns>
    Public Function GetDecimal(ByVal strData As String _
                               , ByVal iPlace As Integer _
                               ) As Double
        Dim strDataParcel As String = String.Empty
        Dim strDataArray As String = String.Empty
        Dim iDataArray As Integer
        Dim iLength As Integer
        Dim sbRev As New System.Text.StringBuilder
        Dim clscomm As New CommonLib

        Try
            iLength = strData.Length()
            ' Same byte-pair reversal as GetUInteger, so the input needs an even number of hex
            ' characters.
            For ii As Integer = iLength - 1 To 0 Step -2
                strDataParcel = strData(ii - 1) & strData(ii)
                sbRev.Append(strDataParcel)
            Next
            strDataArray = sbRev.ToString()
            ' Convert.ToInt32 with base 16 reads an eight-digit value as two's complement, so
            ' "FFFFFFFF" becomes -1 and a stored negative value keeps its sign; a value needing
            ' more than 32 bits throws.
            iDataArray = Convert.ToInt32(strDataArray, 16)
            ' Zero skips the division and returns 0, the same value the division would give.
            If (0 <> iDataArray) Then
                ' iPlace is the count of decimal places: "E8030000" reverses to "000003E8" = 1000,
                ' and with iPlace 2 the result is 1000 / 10^2 = 10.0. VB's ^ yields a Double, so a
                ' negative iPlace multiplies instead.
                Return (CType(iDataArray, Double) / (10 ^ iPlace))
            Else
                Return iDataArray
            End If
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, strData)
            ' The input is logged and -1 returned as the failure result.
            Return CType(-1, Double)
        End Try

    End Function

    ''' <summary>
    ''' phase condition item update
    ''' </summary>
    ''' <param name="MF">RalsanexForm class</param>
    ''' <param name="uiNum">phase number</param>
    ''' <param name="uiData">update data</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function PhaseConditionTypeValid_Update(ByVal MF As RalsanexForm _
                                                   , ByVal uiNum As UInteger _
                                                   , ByVal uiData As UInteger _
                                                   ) As Integer

        Dim clscomm As New CommonLib
        ' bConItmSts(ii) selects strConItmName(ii), and the loop adds names in index order, so
        ' items added by one call appear as clutch, angle, time, over current, under current.
        Dim strConItmName() As String = {RalsanexForm.LIST_ITEM_CLUTCH, _
                                         RalsanexForm.LIST_ITEM_ANGLE, _
                                         RalsanexForm.LIST_ITEM_TIME, _
                                         RalsanexForm.LIST_ITEM_OVER_CURRENT, _
                                         RalsanexForm.LIST_ITEM_UNDER_CURRENT _
                                         }
        Dim bConItmSts() As Boolean = {False, False, False, False, False _
                                       }

        Try
            ' Seven flag bits fold into five items: bit 1 gives clutch, bits 2 and 4 both give
            ' angle, bits 8 and 16 both give time, bit 32 gives over current and bit 64 gives
            ' under current. Because the flags are Boolean, two bits for one item still add it
            ' once; uiData 6 adds angle a single time.
            If ((uiData And 1) <> 0) Then
                bConItmSts(0) = True
            End If
            If ((uiData And 2) <> 0) Then
                bConItmSts(1) = True
            End If
            If ((uiData And 4) <> 0) Then
                bConItmSts(1) = True
            End If
            If ((uiData And 8) <> 0) Then
                bConItmSts(2) = True
            End If
            If ((uiData And 16) <> 0) Then
                bConItmSts(2) = True
            End If
            If ((uiData And 32) <> 0) Then
                bConItmSts(3) = True
            End If
            If ((uiData And 64) <> 0) Then
                bConItmSts(4) = True
            End If

            ' Items.Add appends without clearing, so entries already in the combo lists stay, and
            ' a second call with the same data adds the names again.
            For ii As Integer = 0 To 4 Step 1
                If (bConItmSts(ii)) Then
                    ' uiNum picks which CW/CCW pair of phase combo boxes receives the items, each
                    ' enabled item going to both; a uiNum outside 1 to 7 adds nothing and still
                    ' returns 0.
                    If (uiNum = 1) Then
                        MF.ComboBoxCW1stCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW1stCondition.Items.Add(strConItmName(ii))
                    ElseIf (uiNum = 2) Then
                        MF.ComboBoxCW2ndCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW2ndCondition.Items.Add(strConItmName(ii))
                    ElseIf (uiNum = 3) Then
                        MF.ComboBoxCW3rdCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW3rdCondition.Items.Add(strConItmName(ii))
                    ElseIf (uiNum = 4) Then
                        MF.ComboBoxCW4thCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW4thCondition.Items.Add(strConItmName(ii))
                    ElseIf (uiNum = 5) Then
                        MF.ComboBoxCW5thCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW5thCondition.Items.Add(strConItmName(ii))
                    ElseIf (uiNum = 6) Then
                        MF.ComboBoxCW6thCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW6thCondition.Items.Add(strConItmName(ii))
                    ElseIf (uiNum = 7) Then
                        MF.ComboBoxCW7thCondition.Items.Add(strConItmName(ii))
                        MF.ComboBoxCCW7thCondition.Items.Add(strConItmName(ii))
                    End If
                End If
            Next
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            ' Items added before the exception stay in the lists; only the return value reports
            ' the failure.
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' error condition type item update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="checkbox1">checkbox control</param>
    ''' <param name="checkbox2">checkbox control</param>
    ''' <param name="checkbox3">checkbox control</param>
    ''' <param name="checkbox4">checkbox control</param>
    ''' <param name="checkbox5">checkbox control</param>
    ''' <param name="checkbox6">checkbox control</param>
    ''' <param name="checkbox7">checkbox control</param>
    ''' <param name="NumericUpDown2">numericupdown control</param>
    ''' <param name="NumericUpDown3">numericupdown control</param>
    ''' <param name="NumericUpDown4">numericupdown control</param>
    ''' <param name="NumericUpDown5">numericupdown control</param>
    ''' <param name="NumericUpDown6">numericupdown control</param>
    ''' <param name="NumericUpDown7">numericupdown control</param>
    ''' <param name="comboBox">combobox control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function ErrorConditionTypeValid_Update(ByVal uiData As UInteger _
                                           , ByVal checkbox1 As System.Windows.Forms.CheckBox _
                                           , ByVal checkbox2 As System.Windows.Forms.CheckBox _
                                           , ByVal checkbox3 As System.Windows.Forms.CheckBox _
                                           , ByVal checkbox4 As System.Windows.Forms.CheckBox _
                                           , ByVal checkbox5 As System.Windows.Forms.CheckBox _
                                           , ByVal checkbox6 As System.Windows.Forms.CheckBox _
                                           , ByVal checkbox7 As System.Windows.Forms.CheckBox _
                                           , ByVal NumericUpDown2 As System.Windows.Forms.NumericUpDown _
                                           , ByVal NumericUpDown3 As System.Windows.Forms.NumericUpDown _
                                           , ByVal NumericUpDown4 As System.Windows.Forms.NumericUpDown _
                                           , ByVal NumericUpDown5 As System.Windows.Forms.NumericUpDown _
                                           , ByVal NumericUpDown6 As System.Windows.Forms.NumericUpDown _
                                           , ByVal NumericUpDown7 As System.Windows.Forms.NumericUpDown _
                                           , ByVal comboBox As System.Windows.Forms.ComboBox _
                                           ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' A set bit enables the check box unless the combo box already shows the item that bit
            ' belongs to, and in that case Enabled is left as it was. A clear bit disables the
            ' check box and, for boxes 2 to 7, its numeric field. Example: uiData 2 with the combo
            ' on the angle item keeps checkbox2 unchanged and disables checkbox1, checkboxes 3 to
            ' 7 and NumericUpDown3 to 7.
            If ((uiData And 1) <> 0) Then
                If (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_CLUTCH)) Then
                    checkbox1.Enabled = True
                End If
            Else
                checkbox1.Enabled = False
            End If

            ' Bits 2 and 4 are both tied to the angle item, bits 8 and 16 to time, and bits 32 and
            ' 64 to either current item, the same bit grouping PhaseConditionTypeValid_Update
            ' uses.
            If ((uiData And 2) <> 0) Then
                If (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE)) Then
                    checkbox2.Enabled = True
                End If
            Else
                ' This method never enables a numeric field; when the bit is set, NumericUpDown2
                ' keeps its current state.
                checkbox2.Enabled = False
                NumericUpDown2.Enabled = False
            End If

            If ((uiData And 4) <> 0) Then
                If (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_ANGLE)) Then
                    checkbox3.Enabled = True
                End If
            Else
                checkbox3.Enabled = False
                NumericUpDown3.Enabled = False
            End If

            If ((uiData And 8) <> 0) Then
                If (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                    checkbox4.Enabled = True
                End If
            Else
                checkbox4.Enabled = False
                NumericUpDown4.Enabled = False
            End If

            If ((uiData And 16) <> 0) Then
                If (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_TIME)) Then
                    checkbox5.Enabled = True
                End If
            Else
                checkbox5.Enabled = False
                NumericUpDown5.Enabled = False
            End If

            If ((uiData And 32) <> 0) Then
                ' VB's And on Booleans evaluates both comparisons; the box is enabled only when
                ' the combo shows neither current item.
                If ((False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT)) _
                    And (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT))) Then
                    checkbox6.Enabled = True
                End If
            Else
                checkbox6.Enabled = False
                NumericUpDown6.Enabled = False
            End If

            If ((uiData And 64) <> 0) Then
                If ((False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_OVER_CURRENT)) _
                    And (False = comboBox.Text.Equals(RalsanexForm.LIST_ITEM_UNDER_CURRENT))) Then
                    checkbox7.Enabled = True
                End If
            Else
                checkbox7.Enabled = False
                NumericUpDown7.Enabled = False
            End If
        Catch ex As Exception
            ' Controls changed before the exception keep their new state; only the return value
            ' reports the failure.
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' controller setting update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pDirectionComboBox">combobox control</param>
    ''' <param name="PhaseBefore">direction</param>
    ''' <param name="CWFlag">flag</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function PhaseDirectionSetting_Update(ByVal uiData As UInteger _
                                                 , ByVal pDirectionComboBox As System.Windows.Forms.ComboBox _
                                                 , ByRef PhaseBefore As UInteger _
                                                 , ByVal CWFlag As Boolean _
                                                 ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' With CWFlag set, bit 1 means CW and bit 2 means CCW; without it the meanings swap.
            ' PhaseBefore is a ByRef output recording the direction shown, as 1 for CW, 2 for CCW
            ' and 0 for off, whichever branch chose it.
            If (CWFlag) Then
                If ((uiData And 1) <> 0) Then
                    pDirectionComboBox.Text = RalsanexForm.LIST_ITEM_CW
                    PhaseBefore = 1
                End If
                ' The bit 2 test runs after the bit 1 test, so uiData 3 ends as CCW with
                ' PhaseBefore 2.
                If ((uiData And 2) <> 0) Then
                    pDirectionComboBox.Text = RalsanexForm.LIST_ITEM_CCW
                    PhaseBefore = 2
                End If
                ' Only an exact 0 selects off; a non-zero value with bits 1 and 2 both clear, such
                ' as 4, changes neither the combo box nor PhaseBefore.
                If (0 = uiData) Then
                    pDirectionComboBox.Text = RalsanexForm.LIST_ITEM_OFF
                    PhaseBefore = 0
                End If
            Else
                ' In this mirrored branch uiData 3 ends as CW with PhaseBefore 1, because the bit
                ' 2 test still runs last.
                If ((uiData And 1) <> 0) Then
                    pDirectionComboBox.Text = RalsanexForm.LIST_ITEM_CCW
                    PhaseBefore = 2
                End If
                If ((uiData And 2) <> 0) Then
                    pDirectionComboBox.Text = RalsanexForm.LIST_ITEM_CW
                    PhaseBefore = 1
                End If
                If (0 = uiData) Then
                    pDirectionComboBox.Text = RalsanexForm.LIST_ITEM_OFF
                    PhaseBefore = 0
                End If
            End If
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' OK indicate setting update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pOKIndicateComboBox">combobox control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function OKIndicateSetting_Update(ByVal uiData As UInteger _
                                             , ByVal pOKIndicateComboBox As System.Windows.Forms.ComboBox _
                                             ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' Reads only bits 1 and 2, the pair OKIndicateSetting_Write uses for its first combo
            ' box; to restore combo n from a packed value, its two bits have to be moved down to
            ' these positions first.
            If (uiData = 0) Then
                pOKIndicateComboBox.Text = RalsanexForm.LIST_ITEM_OFF
            End If

            If ((uiData And 1) <> 0) Then
                pOKIndicateComboBox.Text = RalsanexForm.LIST_ITEM_FLASH
            End If

            ' Tests run in order, so 3 ends on the light item, and a non-zero value with neither
            ' bit set leaves the text unchanged.
            If ((uiData And 2) <> 0) Then
                pOKIndicateComboBox.Text = RalsanexForm.LIST_ITEM_LIGHT
            End If

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' last phase setting update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pLastPhaseCheckBox">checkbox control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function LastPhaseSetting_Update(ByVal uiData As UInteger _
                                            , ByVal pLastPhaseCheckBox As System.Windows.Forms.CheckBox _
                                            ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' Only bit 1 counts; every other bit is ignored, so uiData 2 unchecks the box.
            If ((uiData And 1) <> 0) Then
                pLastPhaseCheckBox.Checked = True
            Else
                pLastPhaseCheckBox.Checked = False
            End If

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' work ok setting update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pWorkOKCheckBox">checkbox control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function WorkOKSetting_Update(ByVal uiData As UInteger _
                                         , ByVal pWorkOKCheckBox As System.Windows.Forms.CheckBox _
                                         ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' As in LastPhaseSetting_Update, bit 1 alone decides the check state.
            If ((uiData And 1) <> 0) Then
                pWorkOKCheckBox.Checked = True
            Else
                pWorkOKCheckBox.Checked = False
            End If

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' brake setting update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pBrakeComboBox">combobox control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function BrakeSetting_Update(ByVal uiData As UInteger _
                                        , ByVal pBrakeComboBox As System.Windows.Forms.ComboBox _
                                        ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' Unlike the three-way updates, any value without bit 1, zero included, sets the off
            ' item.
            If ((uiData And 1) <> 0) Then
                pBrakeComboBox.Text = RalsanexForm.LIST_ITEM_ON
            Else
                pBrakeComboBox.Text = RalsanexForm.LIST_ITEM_OFF
            End If
        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' wait condition setting update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pWaitConditionComboBox">combobox control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function WaitConditionSetting_Update(ByVal uiData As UInteger _
                                                , ByVal pWaitConditionComboBox As System.Windows.Forms.ComboBox _
                                                ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' Mirrors the first pair of WaitConditionSetting_Write: 0 gives off, bit 1 time, bit 2
            ' switch.
            If (uiData = 0) Then
                pWaitConditionComboBox.Text = RalsanexForm.LIST_ITEM_OFF
            End If
            If ((uiData And 1) <> 0) Then
                pWaitConditionComboBox.Text = RalsanexForm.LIST_ITEM_TIME
            End If
            ' Bit 2 is tested last, so 3 shows switch; a non-zero value with neither bit leaves
            ' the text as it was.
            If ((uiData And 2) <> 0) Then
                pWaitConditionComboBox.Text = RalsanexForm.LIST_ITEM_SWITCH
            End If

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' phase condition type update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="pSetComboBox">combobox control</param>
    ''' <param name="pSetLabel">label control</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function PhaseConditionType_Update(ByVal uiData As UInteger _
                                              , ByVal pSetComboBox As System.Windows.Forms.ComboBox _
                                              , ByVal pSetLabel As System.Windows.Forms.Label _
                                              ) As Integer
        Dim clscomm As New CommonLib
        Dim strChar As String = String.Empty
        ' The bracketed unit for clutch, angle and current items comes from UTF-8 decoding of
        ' these two bytes.
        Dim byteArray As Byte() = New Byte(1) {194, 176}

        Try
            ' Clearing the label first means a value with none of the handled bits shows no unit,
            ' while the combo box keeps its previous text.
            pSetLabel.Text = ""
            strChar = "[" & System.Text.Encoding.UTF8.GetString(byteArray) & "]"
            ' Only bits 1, 2, 8, 32 and 64 are examined; bits 4 and 16 set nothing here. Later
            ' tests overwrite earlier ones, so uiData 9 (1 Or 8) ends with the time item and the
            ' "[s]" label.
            If ((uiData And 1) <> 0) Then
                pSetComboBox.Text = RalsanexForm.LIST_ITEM_CLUTCH
                pSetLabel.Text = strChar
            End If

            If ((uiData And 2) <> 0) Then
                pSetComboBox.Text = RalsanexForm.LIST_ITEM_ANGLE
                pSetLabel.Text = strChar
            End If

            ' Time is the only item whose label is the fixed "[s]" rather than the decoded unit.
            If ((uiData And 8) <> 0) Then
                pSetComboBox.Text = RalsanexForm.LIST_ITEM_TIME
                pSetLabel.Text = "[s]"
            End If

            If ((uiData And 32) <> 0) Then
                pSetLabel.Text = strChar
                pSetComboBox.Text = RalsanexForm.LIST_ITEM_OVER_CURRENT
            End If

            ' Bit 64 is tested last, so when both current bits are set the under current item
            ' wins.
            If ((uiData And 64) <> 0) Then
                pSetLabel.Text = strChar
                pSetComboBox.Text = RalsanexForm.LIST_ITEM_UNDER_CURRENT
            End If

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Error Condition Type Update
    ''' </summary>
    ''' <param name="uiData">update data</param>
    ''' <param name="checkbox1">checkbox value</param>
    ''' <param name="checkbox2">checkbox value</param>
    ''' <param name="checkbox3">checkbox value</param>
    ''' <param name="checkbox4">checkbox value</param>
    ''' <param name="checkbox5">checkbox value</param>
    ''' <param name="checkbox6">checkbox value</param>
    ''' <param name="checkbox7">checkbox value</param>
    ''' <returns>0:success, -1:error</returns>
    Public Function ErrorConditionType_Update(ByVal uiData As UInteger _
                                              , ByVal checkbox1 As System.Windows.Forms.CheckBox _
                                              , ByVal checkbox2 As System.Windows.Forms.CheckBox _
                                              , ByVal checkbox3 As System.Windows.Forms.CheckBox _
                                              , ByVal checkbox4 As System.Windows.Forms.CheckBox _
                                              , ByVal checkbox5 As System.Windows.Forms.CheckBox _
                                              , ByVal checkbox6 As System.Windows.Forms.CheckBox _
                                              , ByVal checkbox7 As System.Windows.Forms.CheckBox _
                                              ) As Integer
        Dim clscomm As New CommonLib

        Try
            ' Checkbox n is set from bit value 2^(n-1) and cleared otherwise, the exact inverse of
            ' ErrorConditionTypeSetting_Write: 69 checks boxes 1, 3 and 7 and unchecks the rest.
            If ((uiData And 1) <> 0) Then
                checkbox1.Checked = True
            Else
                checkbox1.Checked = False
            End If

            If ((uiData And 2) <> 0) Then
                checkbox2.Checked = True
            Else
                checkbox2.Checked = False
            End If

            If ((uiData And 4) <> 0) Then
                checkbox3.Checked = True
            Else
                checkbox3.Checked = False
            End If

            If ((uiData And 8) <> 0) Then
                checkbox4.Checked = True
            Else
                checkbox4.Checked = False
            End If

            If ((uiData And 16) <> 0) Then
                checkbox5.Checked = True
            Else
                checkbox5.Checked = False
            End If

            If ((uiData And 32) <> 0) Then
                checkbox6.Checked = True
            Else
                checkbox6.Checked = False
            End If

            ' Bits above 64 are ignored; Enabled is not touched, which
            ' ErrorConditionTypeValid_Update handles separately.
            If ((uiData And 64) <> 0) Then
                checkbox7.Checked = True
            Else
                checkbox7.Checked = False
            End If

        Catch ex As Exception
            clscomm.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Return -1
        End Try

        Return 0

    End Function

End Class
