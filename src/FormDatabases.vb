''' <summary>
''' Edits three shared in-memory tables (abbreviations, drugs and IV fluids), one per tab page, and
''' saves each on request. Each table is a global array whose slot 0 is unused, so list row i shows
''' slot i + 1. Every populate routine sorts its array in place before refilling its list so that
''' this holds. Selecting a row copies that slot into the page's controls. Add and Edit run a
''' validity check and then write the controls back into a slot, while Delete shifts later slots
''' down one. Per-table changed flags enable the Save buttons and decide which save prompts appear
''' when the form closes.
''' </summary>
Public Class FormDatabases

    ''' <summary>
    ''' Slot in DBIVFluids last shown by displayIVFluid, or -1 after IVClearControls; ButtonIVDelete
    ''' removes this slot.
    ''' </summary>
    Public currentlyselectedItem As Integer = 0 'i.e. in the tabpage 1 listbox
    ''' <summary>
    ''' Slot in DBDrug last shown by displayDrug, or -1 after DrugClearControls; ButtonDrugDelete
    ''' shifts entries down starting from here.
    ''' </summary>
    Public drugcurrentlyselecteditem As Integer = 0
    ''' <summary>
    ''' 1-based position in DrugInstructionsTemp of the instruction picked in its list, or -1 when
    ''' none is picked; the instruction Edit and Delete buttons act on it.
    ''' </summary>
    Public drugInstructionsCurrentlySelectedItem As Integer = 0
    ''' <summary>
    ''' Working copy of the shown drug's instructions, filled by displayDrug and written back by
    ''' addDrug; slot 0 is unused, so a bound of 0 means no instructions.
    ''' </summary>
    Public DrugInstructionsTemp(0) As String
    ''' <summary>
    ''' Slot in DBAbbreviations shown by displayAbbreviation, or -1 when nothing is shown; the
    ''' delete button shifts entries starting from here.
    ''' </summary>
    Public AbbreviationSelected As Integer = -1
    ''' <summary>
    ''' Each flag is set by an add, edit or delete on its table and cleared by that table's Save;
    ''' the populate and clear routines enable the Save buttons from them, and the Closing handler
    ''' asks to save only where one is still set.
    ''' </summary>
    Public changedAbb As Boolean = False 'true if the se have changed
    Public changedDrug As Boolean = False
    Public changedFluid As Boolean = False
    Public drugimage As Image

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the three lists and opens the tab named by the global DatabaseTabPage, which is
    ''' 1-based: a value of 2 selects tab index 1, and values below 1 are raised to 1. Any failure
    ''' inside the Try ends the remaining steps and is reported in one message box.
    ''' </summary>
    Private Sub FormDatabases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Chr(178) is the superscript two, so this option reads m².
        RadioButton2.Text = "m" & "" & Chr(178)
        Try
            populateIVFluidListBox()

            If DatabaseTabPage < 1 Then
                DatabaseTabPage = 1
            End If
            TabControl1.SelectedIndex = DatabaseTabPage - 1

            ' Tablet is the default preparation type, the same default DrugClearControls restores.
            ComboBoxDrugTypeOfPreparation.Text = "Tablet"
            populateDrugListBox()
            populateAbbreviationListBox()
        Catch
            MsgBox("Error loading Databases " & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Grows DBIVFluids by one slot and fills it from the page, so with fluids in slots 1 to 3 the
    ''' new one goes into slot 4. Preserve keeps the existing entries. Nothing changes when
    ''' checkIVValidity rejects the input.
    ''' </summary>
    Private Sub ButtonIVAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                  Handles ButtonIVAdd.Click

        Dim UBValue
        Const valid As Boolean = True
        If checkIVValidity() = valid Then
            ' With an empty table (only slot 0) the bound is 0, and the new fluid takes slot 1.
            UBValue = UBound(DBIVFluids) + 1
            ReDim Preserve DBIVFluids(UBValue)
            addIVFluid(UBValue)
            changedFluid = True
            populateIVFluidListBox()

        End If


    End Sub


    ''' <summary>
    ''' Checks the drug page field by field and stops at the first problem, showing a message and
    ''' putting the cursor in the offending box. Every early Exit Function returns False, because
    ''' the function's result is assigned only on its last line. Numbers are tested by assigning a
    ''' box's text to a Double, which throws for blank or non-numeric text and lands in the Catch.
    ''' Range-order and tablet checks convert values to the strength's prefix through metricNo
    ''' before comparing.
    ''' </summary>
    Private Function checkdrugvalidity() As Boolean
        Const valid As Boolean = True
        Dim dose, strength, fraction As Double
        Dim tempmetricNo As metricNo
        Dim tempDouble As Double
        Dim tempmetricNo2 As metricNo
        Dim usualcheck, kgcheck, checkValidate As Boolean
        checkValidate = True
        ' A missing generic name or class only clears checkValidate without exiting, so control
        ' falls through to the final line and the function returns False.
        If TextBoxDrugGenericName.Text = "" Then
            MsgBox("Please enter a generic name for the drug")
            checkValidate = False
            TextBoxDrugGenericName.Focus()
            TextBoxDrugGenericName.Select()
        ElseIf ComboBoxDrugClass.Text = "" Then
            MsgBox("Please enter a class for this particular drug")
            checkValidate = False
            ComboBoxDrugClass.Focus()
            ComboBoxDrugClass.Select()
        Else
            Try
                ' This only tests that the strength parses; dose is overwritten by later steps.
                dose = TextBoxDrugDose.Text

            Catch
                MsgBox("Please enter a dose for this drug")
                TextBoxDrugDose.Text = ""
                TextBoxDrugDose.Select()
                TextBoxDrugDose.Focus()
                checkValidate = False
                Exit Function
            End Try
            ' fluidpanel makes the dose-in panel visible for preparations other than Tablet and
            ' Capsule, and only then must the volume parse.
            If PanelDrugIn.Visible = valid Then
                Try
                    dose = TextBoxDrugDoseIn.Text

                Catch
                    MsgBox("Please enter the volume of fluid which this drug is in")
                    TextBoxDrugDoseIn.Text = ""
                    TextBoxDrugDoseIn.Select()
                    TextBoxDrugDoseIn.Focus()
                    checkValidate = False
                    Exit Function
                End Try

            End If
            kgcheck = False
            usualcheck = False

            ' A range counts as entered when any one of its three boxes has text, so a half-filled
            ' range is still checked below and fails on its blank box.
            If TextBoxDrugUsualDoseFrom.Text <> "" Or TextBoxDrugUsualDoseTo.Text <> "" Or TextBoxDrugDoseIncrement.Text <> "" Then usualcheck = True
            If TextBoxKgDoseFrom.Text <> "" Or TextBoxKgDoseTo.Text <> "" Or TextBoxKgDoseIncrement.Text <> "" Then kgcheck = True
            ' A per-kg range whose 'from' or 'to' is exactly the text 0 is treated as not entered;
            ' 0.0 does not match and still counts. With kg from 0, kg to 5 and no usual range, the
            ' message below is shown.
            If TextBoxKgDoseFrom.Text = "0" Or TextBoxKgDoseTo.Text = "0" Then kgcheck = False
            ' At least one of the two ranges must be given, and both may be.
            If kgcheck = False And usualcheck = False Then
                MsgBox("Please enter a usual dose range and/or a dose per kilogram range")
                checkValidate = False
            Else
                If usualcheck = valid Then
                    Try
                        dose = TextBoxDrugUsualDoseFrom.Text

                    Catch
                        MsgBox("Please enter a dose range 'from' for this drug")
                        TextBoxDrugUsualDoseFrom.Text = ""
                        TextBoxDrugUsualDoseFrom.Select()
                        TextBoxDrugUsualDoseFrom.Focus()
                        checkValidate = False
                        Exit Function
                    End Try
                    Try
                        dose = TextBoxDrugUsualDoseTo.Text
                    Catch
                        MsgBox("Please enter a dose range 'to' for this drug")
                        TextBoxDrugUsualDoseTo.Text = ""
                        TextBoxDrugUsualDoseTo.Select()
                        TextBoxDrugUsualDoseTo.Focus()
                        checkValidate = False
                        Exit Function
                    End Try
                    Try
                        dose = TextBoxDrugDoseIncrement.Text
                    Catch
                        MsgBox("Please enter a dose increment for this drug")
                        TextBoxDrugDoseIncrement.Text = ""
                        TextBoxDrugDoseIncrement.Select()
                        TextBoxDrugDoseIncrement.Focus()
                        checkValidate = False
                        Exit Function
                    End Try
                    ' Both ends are asked of MetricConvert in the strength's prefix, so ends typed
                    ' with different prefixes are compared on one scale. If anything in this block
                    ' throws, the order check is skipped and validation carries on.
                    Try
                        tempmetricNo = New metricNo(TextBoxDrugUsualDoseTo.Text, ComboBoxDrugUsualDoseToUnit.Text, "g", 1)
                        tempDouble = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)
                        tempmetricNo2 = New metricNo(TextBoxDrugUsualDoseFrom.Text, ComboBoxDrugUsualDoseFromUnit.Text, "g", 1)
                        dose = tempmetricNo2.MetricConvert(ListBoxDrugDoseUnit.Text)
                        If dose > tempDouble Then
                            MsgBox("The dose range 'from' must be equal or greater than the dose range 'to'")
                            TextBoxDrugUsualDoseFrom.Text = ""
                            TextBoxDrugDoseIncrement.Select()
                            TextBoxDrugUsualDoseFrom.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                    Catch
                    End Try
                    ' The quarter-tablet rule applies to tablets and capsules, matched without
                    ' regard to case. Each of 'from', 'to' and increment is converted to the
                    ' strength's prefix and tested in turn against the strength.
                    If LCase(ComboBoxDrugTypeOfPreparation.Text) = "tablet" Or LCase(ComboBoxDrugTypeOfPreparation.Text) = "capsule" Then
                        ' This assignment cannot fail, because all three usual-range boxes were
                        ' parsed successfully above.
                        tempDouble = TextBoxDrugUsualDoseFrom.Text
                        tempmetricNo = New metricNo(tempDouble, ComboBoxDrugUsualDoseFromUnit.Text, "g", 1)
                        dose = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)

                        strength = TextBoxDrugDose.Text

                        ' fraction is the fractional part of dose divided by tablet strength, both in
                        ' the strength's prefix. With a 500 mg tablet, 750 mg gives 1.5, a
                        ' fraction of 0.5, and passes; 600 mg gives 1.2, a fraction of 0.2, and is
                        ' rejected. The equality is exact, so only results that land exactly on a
                        ' quarter pass.
                        fraction = dose / strength - Int(dose / strength)
                        If dose = strength Or dose = 0.5 * strength Or dose = 0.25 * strength Or dose = 0.75 * strength Or fraction = 0.25 Or fraction = 0.75 Or fraction = 0.5 Or fraction = 0 Then

                        Else
                            MsgBox("For tablets the 'dose from' must be at least a quarter or multiple of 0.25 of a tablet. ")
                            TextBoxDrugUsualDoseFrom.Text = ""
                            TextBoxDrugUsualDoseFrom.Focus()
                            checkValidate = False
                            Exit Function
                        End If

                        tempDouble = TextBoxDrugUsualDoseTo.Text
                        tempmetricNo = New metricNo(tempDouble, ComboBoxDrugUsualDoseToUnit.Text, "g", 1)
                        dose = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)

                        strength = TextBoxDrugDose.Text

                        fraction = dose / strength - Int(dose / strength)
                        If dose = strength Or dose = 0.5 * strength Or dose = 0.25 * strength Or dose = 0.75 * strength Or fraction = 0.25 Or fraction = 0.75 Or fraction = 0.5 Or fraction = 0 Then

                        Else
                            MsgBox("For tablets the 'dose to' must be at least a quarter or multiple of 0.25 of a tablet. ")
                            TextBoxDrugUsualDoseTo.Text = ""
                            TextBoxDrugUsualDoseTo.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                        ' The increment is held to the same rule. With a 500 mg tablet, an
                        ' increment of 125 mg gives 0.25 and passes, while 100 mg gives 0.2 and
                        ' does not.
                        tempDouble = TextBoxDrugDoseIncrement.Text
                        tempmetricNo = New metricNo(tempDouble, ComboBoxDrugIncrementUnit.Text, "g", 1)
                        dose = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)

                        strength = TextBoxDrugDose.Text

                        fraction = dose / strength - Int(dose / strength)
                        If dose = strength Or dose = 0.5 * strength Or dose = 0.25 * strength Or dose = 0.75 * strength Or fraction = 0.25 Or fraction = 0.75 Or fraction = 0.5 Or fraction = 0 Then

                        Else
                            MsgBox("For tablets the dose increment must be at least a quarter or multiple of 0.25 of a tablet. ")
                            TextBoxDrugDoseIncrement.Text = ""
                            TextBoxDrugDoseIncrement.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                    End If


                End If

                ' The per-kg branch first needs the number of divided doses. A value of 0 is
                ' rewritten as 1 in the box, and addDrug stores that text in Spare.
                If kgcheck = valid Then
                    Try
                        dose = TextBoxDividedDoses.Text
                        If dose = 0 Then TextBoxDividedDoses.Text = "1"
                    Catch
                        MsgBox("Please enter the number of doses that the dose / kg should be divided into over 24 hours e.g. 1 = / day, 2 = 2 divided doses in 24hrs, 3 = 3 divided doses in 24hrs etc")
                        TextBoxDividedDoses.Focus()
                        checkValidate = False
                        Exit Function
                    End Try


                    Try
                        dose = TextBoxKgDoseFrom.Text

                    Catch
                        MsgBox("Please enter a Kg dose range 'from' for this drug")
                        TextBoxKgDoseFrom.Text = ""
                        TextBoxKgDoseFrom.Focus()
                        checkValidate = False
                        Exit Function
                    End Try
                    Try
                        dose = TextBoxKgDoseTo.Text
                    Catch
                        MsgBox("Please enter a Kg dose range 'to' for this drug")
                        TextBoxKgDoseTo.Text = ""
                        TextBoxKgDoseTo.Focus()
                        checkValidate = False
                        Exit Function
                    End Try
                    Try
                        dose = TextBoxKgDoseIncrement.Text
                    Catch
                        MsgBox("Please enter a Kg dose increment for this drug")
                        TextBoxKgDoseIncrement.Text = ""
                        TextBoxKgDoseIncrement.Focus()
                        checkValidate = False
                        Exit Function
                    End Try
                    Try

                        ' This is the same order check as for the usual range, applied to the
                        ' per-kg values; an exception here likewise skips the check.
                        tempmetricNo = New metricNo(TextBoxKgDoseTo.Text, ComboBoxKgDoseToUnit.Text, "g", 1)

                        tempDouble = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)
                        tempmetricNo2 = New metricNo(TextBoxKgDoseFrom.Text, ComboBoxKgDoseFromUnit.Text, "g", 1)
                        dose = tempmetricNo2.MetricConvert(ListBoxDrugDoseUnit.Text)
                        If dose > tempDouble Then
                            MsgBox("The dose kg range 'from' must be equal or greater than the dose range 'to'")
                            TextBoxKgDoseFrom.Text = ""
                            TextBoxKgDoseIncrement.Select()
                            TextBoxKgDoseFrom.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                    Catch
                    End Try
                    ' Per-kg values are tested against the tablet strength with the same quarter
                    ' rule as the usual range, each value compared directly with the strength.
                    If LCase(ComboBoxDrugTypeOfPreparation.Text) = "tablet" Or LCase(ComboBoxDrugTypeOfPreparation.Text) = "capsule" Then
                        tempDouble = TextBoxKgDoseFrom.Text
                        tempmetricNo = New metricNo(tempDouble, ComboBoxKgDoseFromUnit.Text, "g", 1)
                        dose = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)

                        strength = TextBoxDrugDose.Text

                        fraction = dose / strength - Int(dose / strength)
                        If dose = strength Or dose = 0.5 * strength Or dose = 0.25 * strength Or dose = 0.75 * strength Or fraction = 0.25 Or fraction = 0.75 Or fraction = 0.5 Or fraction = 0 Then

                        Else
                            MsgBox("For tablets the 'dose from' must be at least a quarter or multiple of 0.25 of a tablet. ")
                            TextBoxKgDoseFrom.Text = ""
                            TextBoxKgDoseFrom.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                        tempDouble = TextBoxKgDoseTo.Text
                        tempmetricNo = New metricNo(tempDouble, ComboBoxKgDoseToUnit.Text, "g", 1)
                        dose = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)

                        strength = TextBoxDrugDose.Text

                        fraction = dose / strength - Int(dose / strength)
                        If dose = strength Or dose = 0.5 * strength Or dose = 0.25 * strength Or dose = 0.75 * strength Or fraction = 0.25 Or fraction = 0.75 Or fraction = 0.5 Or fraction = 0 Then

                        Else
                            MsgBox("For tablets the 'dose to' must be at least a quarter or multiple of 0.25 of a tablet. ")
                            TextBoxKgDoseTo.Text = ""
                            TextBoxKgDoseTo.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                        tempDouble = TextBoxKgDoseIncrement.Text
                        tempmetricNo = New metricNo(tempDouble, ComboBoxKgDoseIncrementUnit.Text, "g", 1)
                        dose = tempmetricNo.MetricConvert(ListBoxDrugDoseUnit.Text)

                        strength = TextBoxDrugDose.Text

                        fraction = dose / strength - Int(dose / strength)
                        If dose = strength Or dose = 0.5 * strength Or dose = 0.25 * strength Or dose = 0.75 * strength Or fraction = 0.25 Or fraction = 0.75 Or fraction = 0.5 Or fraction = 0 Then

                        Else
                            MsgBox("For tablets the dose increment must be at least a quarter or multiple of 0.25 of a tablet. ")
                            TextBoxKgDoseIncrement.Text = ""
                            TextBoxKgDoseIncrement.Focus()
                            checkValidate = False
                            Exit Function
                        End If
                    End If


                End If
            End If

        End If

        ' Reached only when no early exit fired. A False here comes from a missing name or class,
        ' or from neither range being entered.
        checkdrugvalidity = checkValidate
    End Function
    ''' <summary>
    ''' Requires a fluid name, then checks that the six volume and time boxes parse as numbers in a
    ''' fixed order, clearing the first box that does not. Early exits return False, since the
    ''' result is assigned only on the last line. Finally, a 'from' above its 'to' is rejected:
    ''' times 8 to 4 fail, while 4 to 8 and 4 to 4 pass.
    ''' </summary>
    Private Function checkIVValidity() As Boolean
        Dim number As Double
        Dim checkValidate As Boolean
        checkValidate = True

        ' A blank name clears the flag and skips the number checks, so only this one message is
        ' shown.
        If TextBoxIVFluidName.Text = "" Then
            MsgBox("Please enter a name for the IV Fluid")
            checkValidate = False
        Else
            Try
                number = TextBoxIVVolumeFrom.Text
            Catch
                checkValidate = False
                MsgBox("Please enter a number for Volume Usual Range - From")
                TextBoxIVVolumeFrom.Text = ""
                Exit Function
            End Try
            Try
                number = TextBoxIVVolumeTo.Text
            Catch
                checkValidate = False
                MsgBox("Please enter a number for Volume Usual Range - To")
                TextBoxIVVolumeTo.Text = ""
                Exit Function
            End Try
            Try
                number = TextBoxIVTimeFrom.Text
            Catch
                checkValidate = False
                MsgBox("Please enter a number Time Range - From")
                TextBoxIVTimeFrom.Text = ""
                Exit Function
            End Try
            Try
                number = TextBoxIVTimeTo.Text
            Catch
                checkValidate = False
                MsgBox("Please enter a number Time Range - To")
                TextBoxIVTimeTo.Text = ""
                Exit Function
            End Try
            Try
                number = TextBoxIVTimeIncrement.Text
            Catch
                checkValidate = False
                MsgBox("Please enter a number for Time Increment")
                TextBoxIVTimeIncrement.Text = ""
                Exit Function
            End Try
            Try
                number = TextBoxIVVolumeIncrement.Text
            Catch
                checkValidate = False
                MsgBox("Please enter a number for Volume Increment")
                TextBoxIVVolumeIncrement.Text = ""
                Exit Function
            End Try
            Try
                ' Each of these boxes parsed above, so the conversions succeed here; the Catch
                ' only clears the flag.
                If CDbl(TextBoxIVTimeFrom.Text) > CDbl(TextBoxIVTimeTo.Text) Then
                    MsgBox("Please enter a valid time range")
                    checkValidate = False
                    Exit Function
                End If

                If CDbl(TextBoxIVVolumeFrom.Text) > CDbl(TextBoxIVVolumeTo.Text) Then
                    MsgBox("Please enter a valid volume range")
                    checkValidate = False
                    Exit Function
                End If




            Catch
                checkValidate = False

            End Try

        End If
        checkIVValidity = checkValidate
    End Function
    ''' <summary>
    ''' Builds an IVFluid from the page into the given slot, which the caller must already have
    ''' allocated, then clears the page and refreshes the list. The check boxes are passed in order
    ''' 1 to 4; displayIVFluid fills the same boxes from Prep1000, Prep500, Prep250 and Prep100.
    ''' </summary>
    Private Sub addIVFluid(ByVal slot)
        DBIVFluids(slot) = New IVFluid(TextBoxIVFluidName.Text, CDbl(TextBoxIVVolumeFrom.Text), CDbl(TextBoxIVVolumeTo.Text), CDbl(TextBoxIVVolumeIncrement.Text), CDbl(TextBoxIVTimeFrom.Text), CDbl(TextBoxIVTimeTo.Text), CDbl(TextBoxIVTimeIncrement.Text), CheckBoxIVPrep1.Checked, CheckBoxIVPrep2.Checked, CheckBoxIVPrep3.Checked, CheckBoxIVPrep4.Checked)
        IVClearControls()
        populateIVFluidListBox()
    End Sub
    ''' <summary>
    ''' Replaces the slot with a new Abbreviation built from the page. topic becomes 1, 2 or 3 from
    ''' the checked radio button and is not assigned when none is checked. The two text boxes are
    ''' cleared, but the radio buttons keep their state.
    ''' </summary>
    Private Sub addAbbreviation(ByVal slot)
        Const valid As Boolean = True

        DBAbbreviations(slot) = New Abbreviation
        DBAbbreviations(slot).name = TextBoxAbbreviation.Text
        DBAbbreviations(slot).Definition = TextBoxAbbreviationDefinition.Text
        If RadioButtonAbbreviation1.Checked = valid Then DBAbbreviations(slot).topic = 1
        If RadioButtonAbbreviation2.Checked = valid Then DBAbbreviations(slot).topic = 2
        If RadioButtonAbbreviation3.Checked = valid Then DBAbbreviations(slot).topic = 3
        TextBoxAbbreviation.Text = ""
        TextBoxAbbreviationDefinition.Text = ""
        populateAbbreviationListBox()
    End Sub
    'clear the drug database page
    Private Sub DrugClearControls()

        ' Resets the drug page to a blank Tablet entry with every prefix box set to milli, forgets
        ' the selected drug and instruction, and empties the instruction copy down to its unused
        ' slot 0. drugpicture is cleared as well, so the next add stores no picture unless one is
        ' chosen. The Save button follows changedDrug.
        Const valid As Boolean = True

        RadioButtonPaediatric1.Checked = False
        RadioButtonPaediatric.Checked = True
        TextBoxDividedDoses.Text = ""
        ' ImageIndex -1 removes the icon from both range tabs; displayDrug sets 0 on a tab whose
        ' range has both ends filled.
        TabControl2.TabPages(1).ImageIndex = -1
        TabControl2.TabPages(0).ImageIndex = -1
        ButtonDrugPicture.Image = Nothing
        drugpicture = ""
        TextBoxDrugTradeName.Text = ""
        TextBoxDrugGenericName.Text = ""
        ComboBoxDrugTypeOfPreparation.Text = "Tablet"
        ComboBoxDrugClass.Text = ""

        TextBoxDrugDose.Text = ""
        ListBoxDrugDoseUnit.Text = "milli"
        TextBoxDrugDoseIn.Text = ""
        ComboBoxDrugDoseInUnits.Text = "milli"
        TextBoxDrugUsualDoseFrom.Text = ""
        ComboBoxDrugUsualDoseFromUnit.Text = "milli"
        TextBoxDrugUsualDoseTo.Text = ""
        ComboBoxDrugUsualDoseToUnit.Text = "milli"
        TextBoxDrugDoseIncrement.Text = ""
        ComboBoxDrugIncrementUnit.Text = "milli"
        drugcurrentlyselecteditem = -1
        ListBoxDrugInstructions.Items.Clear()
        TextBoxDrugInstructions.Text = ""

        TextBoxKgDoseFrom.Text = ""
        TextBoxKgDoseTo.Text = ""
        TextBoxKgDoseIncrement.Text = ""
        ComboBoxKgDoseFromUnit.Text = "milli"
        ComboBoxKgDoseToUnit.Text = "milli"
        ComboBoxKgDoseIncrementUnit.Text = "milli"
        drugInstructionsCurrentlySelectedItem = -1
        ReDim DrugInstructionsTemp(0)
        If changedDrug = valid Then
            ButtonDrugSave.Enabled = True
        Else
            ButtonDrugSave.Enabled = False
        End If
    End Sub
    'clear the IV fluids tab page
    Private Sub IVClearControls()
        ' Blanks the fluid page and returns its buttons to add mode: Edit off, Add on, and no slot
        ' selected for delete.
        TextBoxIVFluidName.Text = ""
        TextBoxIVVolumeFrom.Text = ""
        TextBoxIVVolumeTo.Text = ""
        TextBoxIVVolumeIncrement.Text = ""
        TextBoxIVTimeFrom.Text = ""
        TextBoxIVTimeTo.Text = ""
        TextBoxIVTimeIncrement.Text = ""

        CheckBoxIVPrep1.Checked = False
        CheckBoxIVPrep2.Checked = False
        CheckBoxIVPrep3.Checked = False
        CheckBoxIVPrep4.Checked = False
        ButtonIVEdit.Enabled = False
        ButtonIVAdd.Enabled = True
        currentlyselectedItem = -1
    End Sub
    ''' <summary>
    ''' Copies DBDrug slot x into the drug page, where x is a list row plus one. Any text in Spare1
    ''' selects the paediatric option and any text in Spare2 selects the m² option, mirroring how
    ''' addDrug writes them. x is recorded as the selected slot. The instructions are copied into
    ''' DrugInstructionsTemp, so edits made there reach the stored drug only when addDrug runs.
    ''' </summary>
    Private Sub displayDrug(ByVal x)
        drugpicture = DBDrug(x).Picture
        ShowDrugPicInButton()
        If DBDrug(x).Spare1 = "" Then
            RadioButtonPaediatric1.Checked = False
            RadioButtonPaediatric.Checked = True
        Else
            RadioButtonPaediatric.Checked = False
            RadioButtonPaediatric1.Checked = True

        End If
        If DBDrug(x).Spare2 = "" Then
            RadioButton2.Checked = False
            RadioButton1.Checked = True
        Else
            RadioButton1.Checked = False
            RadioButton2.Checked = True

        End If

        TextBoxDrugTradeName.Text = DBDrug(x).TradeName
        TextBoxDrugGenericName.Text = DBDrug(x).GenericName
        ComboBoxDrugTypeOfPreparation.Text = DBDrug(x).DoseForm
        ComboBoxDrugClass.Text = DBDrug(x).DrugClass

        TextBoxDrugDose.Text = DBDrug(x).Dose
        ListBoxDrugDoseUnit.Text = DBDrug(x).DosePrefix
        ' For a solid drug the dose-in boxes keep whatever they already held.
        If DBDrug(x).IsSolid = False Then
            TextBoxDrugDoseIn.Text = DBDrug(x).DoseIn
            ComboBoxDrugDoseInUnits.Text = DBDrug(x).DoseInPrefix
        End If
        TextBoxDrugUsualDoseFrom.Text = DBDrug(x).DoseRangeFrom
        ComboBoxDrugUsualDoseFromUnit.Text = DBDrug(x).DoseRangeFromPrefix
        TextBoxDrugUsualDoseTo.Text = DBDrug(x).DoseRangeTo
        ComboBoxDrugUsualDoseToUnit.Text = DBDrug(x).DoseRangeToPrefix
        TextBoxDrugDoseIncrement.Text = DBDrug(x).DoseIncrement
        ComboBoxDrugIncrementUnit.Text = DBDrug(x).DoseIncrementPrefix
        drugcurrentlyselecteditem = x
        ButtonDrugDelete.Enabled = True
        TextBoxKgDoseFrom.Text = DBDrug(x).PaediatricRangeFrom
        TextBoxKgDoseTo.Text = DBDrug(x).PaediatricRangeTo
        TextBoxKgDoseIncrement.Text = DBDrug(x).PaediatricIncrement
        ComboBoxKgDoseFromUnit.Text = DBDrug(x).PaediatricRangeFromPrefix
        ComboBoxKgDoseToUnit.Text = DBDrug(x).PaediatricRangeToPrefix
        ComboBoxKgDoseIncrementUnit.Text = DBDrug(x).PaediatricIncrementPrefix
        TextBoxDividedDoses.Text = DBDrug(x).Spare
        ' A range tab gets icon 0 only when both of its ends are above 0. A range with a blank
        ' end, which blankAsZero stored as 0, shows no icon.
        If DBDrug(x).PaediatricRangeFrom > 0 And DBDrug(x).PaediatricRangeTo > 0 Then TabControl2.TabPages(1).ImageIndex = 0 Else TabControl2.TabPages(1).ImageIndex = -1
        If DBDrug(x).DoseRangeFrom > 0 And DBDrug(x).DoseRangeTo > 0 Then TabControl2.TabPages(0).ImageIndex = 0 Else TabControl2.TabPages(0).ImageIndex = -1
        ' Sized to the drug's instruction count with slot 0 unused, so a drug with three
        ' instructions gives slots 0 to 3.
        ReDim DrugInstructionsTemp(DBDrug(x).No_of_instructions)
        Dim y As Integer
        For y = 1 To DBDrug(x).No_of_instructions
            DrugInstructionsTemp(y) = DBDrug(x)(y)
        Next y
        PopulateDrugInstructionsList()


    End Sub
    ''' <summary>
    ''' Copies DBIVFluids slot x into the fluid page and records x as the slot that ButtonIVDelete
    ''' removes.
    ''' </summary>
    Private Sub displayIVFluid(ByVal x)

        TextBoxIVFluidName.Text = DBIVFluids(x).name

        TextBoxIVVolumeFrom.Text = DBIVFluids(x).VolumeRangeFrom
        TextBoxIVVolumeTo.Text = DBIVFluids(x).VolumeRangeTo
        TextBoxIVVolumeIncrement.Text = DBIVFluids(x).VolumeIncrement
        TextBoxIVTimeFrom.Text = DBIVFluids(x).UsualTimeFrom
        TextBoxIVTimeTo.Text = DBIVFluids(x).UsualTimeTo
        TextBoxIVTimeIncrement.Text = DBIVFluids(x).TimeIncrement
        CheckBoxIVPrep1.Checked = DBIVFluids(x).Prep1000
        CheckBoxIVPrep2.Checked = DBIVFluids(x).Prep500
        CheckBoxIVPrep3.Checked = DBIVFluids(x).Prep250
        CheckBoxIVPrep4.Checked = DBIVFluids(x).Prep100

        currentlyselectedItem = x

        ButtonIVDelete.Enabled = True

    End Sub
    ''' <summary>
    ''' Rebuilds the list from DBAbbreviations after sorting it in place, so row i shows slot i + 1;
    ''' the selection and edit handlers rely on this. With only slot 0 the list is left empty, and
    ''' the routine returns before touching the Edit and Save buttons.
    ''' </summary>
    Private Sub populateAbbreviationListBox()
        Const valid As Boolean = True
        Dim UBValue, x
        ListBoxAbbreviation.Items.Clear()

        UBValue = UBound(DBAbbreviations)
        If UBValue < 1 Then
            UBValue = 0
            AbbreviationSelected = -1
            Exit Sub
        End If
        SortAbbreviations(DBAbbreviations)
        For x = 1 To UBValue
            ListBoxAbbreviation.Items.Add(DBAbbreviations(x).name & " - " & DBAbbreviations(x).Definition)
        Next x
        ButtonAbbreviationEdit.Enabled = False
        If changedAbb = valid Then
            ButtonAbbreviationSave.Enabled = True
        Else
            ButtonAbbreviationSave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sorts DBDrug in place and lists each slot as its generic name, form and strength shortValue,
    ''' adding " in " and the volume when DoseIn is above 0. The add and edit handlers build the
    ''' same caption to reselect a row. The drug class combo is then refilled from the global
    ''' drugclass array, skipping slot 0.
    ''' </summary>
    Private Sub populateDrugListBox()
        Const valid As Boolean = True
        Dim UBValue
        UBValue = UBound(DBDrug)
        If UBValue < 1 Then
            UBValue = 0
            ListBoxDrug.Items.Clear()
            Exit Sub
        End If
        ListBoxDrug.Items.Clear()
        SortDrugs(DBDrug)
        Dim x
        Dim strength As New metricNo(0, "m", "g", 1)
        Dim volume As New metricNo(0, "m", "g", 1)
        Dim tempstring As String

        For x = 1 To UBValue
            tempstring = DBDrug(x).GenericName & " " & DBDrug(x).DoseForm & " "
            strength = New metricNo(DBDrug(x).Dose, DBDrug(x).DosePrefix, "g", 1)

            tempstring &= strength.shortValue


            ' DoseIn stays 0 for forms whose volume is not stored, so those captions get no volume
            ' part.
            If DBDrug(x).DoseIn > 0 Then
                volume = New metricNo(DBDrug(x).DoseIn, DBDrug(x).DoseInPrefix, "l", 1)
                tempstring = tempstring & " in " & volume.shortValue
            End If
            ListBoxDrug.Items.Add(tempstring)
        Next x
        ' The list was just cleared and refilled, so no row is selected at this point.
        If ListBoxDrug.SelectedIndex < 0 Then
            ButtonDrugEdit.Enabled = False
            ButtonDrugDelete.Enabled = False
        Else
            ButtonDrugEdit.Enabled = True
            ButtonDrugDelete.Enabled = True
        End If

        ComboBoxDrugClass.Items.Clear()
        UBValue = UBound(drugclass)
        ' With no classes the routine ends here, and the Save button keeps its previous state.
        If UBValue < 1 Then Exit Sub

        For x = 1 To UBValue
            ComboBoxDrugClass.Items.Add(drugclass(x))
        Next x
        If changedDrug = valid Then
            ButtonDrugSave.Enabled = True
        Else
            ButtonDrugSave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern for fluids: sort DBIVFluids, list each name so row i is slot i + 1,
    ''' then set Save from changedFluid and Edit and Delete from the selection. Here a table holding
    ''' only slot 0 is still sorted and its buttons set; the loop simply adds nothing.
    ''' </summary>
    Private Sub populateIVFluidListBox()
        Const valid As Boolean = True
        Dim UBValue, x
        UBValue = UBound(DBIVFluids)
        If UBValue < 0 Then
            UBValue = 0
            ListBoxIVFluids.Items.Clear()
            Exit Sub
        End If
        ListBoxIVFluids.Items.Clear()
        SortIVFluids(DBIVFluids)

        For x = 1 To UBValue
            ListBoxIVFluids.Items.Add(DBIVFluids(x).name)

        Next x
        If changedFluid = valid Then
            ButtonIVSave.Enabled = True
        Else
            ButtonIVSave.Enabled = False
        End If
        If ListBoxIVFluids.SelectedIndex < 0 Then
            ButtonIVEdit.Enabled = False
            ButtonIVDelete.Enabled = False
        Else
            ButtonIVEdit.Enabled = True
            ButtonIVDelete.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Row i maps to slot i + 1. Edit is enabled so the shown fluid can be overwritten.
    ''' </summary>
    Private Sub ListBoxIVFluids_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxIVFluids.SelectedIndexChanged
        displayIVFluid(ListBoxIVFluids.SelectedIndex + 1)
        ButtonIVEdit.Enabled = True
    End Sub


    ''' <summary>
    ''' Overwrites the selected slot with the page's values, converting the text boxes implicitly.
    ''' Any exception skips the flag and the refresh. Re-sorting may move the edited fluid to a
    ''' different row.
    ''' </summary>
    Private Sub ButtonIVEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIVEdit.Click
        Const valid As Boolean = True
        If checkIVValidity() = valid Then

            Try
                DBIVFluids(ListBoxIVFluids.SelectedIndex + 1) = New IVFluid(TextBoxIVFluidName.Text, TextBoxIVVolumeFrom.Text, TextBoxIVVolumeTo.Text, TextBoxIVVolumeIncrement.Text, TextBoxIVTimeFrom.Text, TextBoxIVTimeTo.Text, TextBoxIVTimeIncrement.Text, CheckBoxIVPrep1.Checked, CheckBoxIVPrep2.Checked, CheckBoxIVPrep3.Checked, CheckBoxIVPrep4.Checked)

                changedFluid = True
                populateIVFluidListBox()
                IVClearControls()
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the page into the selected slot, then saves the whole fluid table.
    ''' </summary>
    Private Sub ButtonIVSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIVSave.Click

        Try
            DBIVFluids(ListBoxIVFluids.SelectedIndex + 1) = New IVFluid(TextBoxIVFluidName.Text, TextBoxIVVolumeFrom.Text, TextBoxIVVolumeTo.Text, TextBoxIVVolumeIncrement.Text, TextBoxIVTimeFrom.Text, TextBoxIVTimeTo.Text, TextBoxIVTimeIncrement.Text, CheckBoxIVPrep1.Checked, CheckBoxIVPrep2.Checked, CheckBoxIVPrep3.Checked, CheckBoxIVPrep4.Checked)

        Catch

        End Try
        ' This runs even if the overwrite above throws and the Catch swallows it, so the flag and
        ' list are reset after it either way.
        SaveIVFluids("")
        changedFluid = False
        populateIVFluidListBox()
        IVClearControls()
    End Sub

    ''' <summary>
    ''' Removes slot currentlyselectedItem by moving every later slot down one and dropping the
    ''' last. With slots 1 to 4 and slot 2 selected, slots 3 and 4 move to 2 and 3 and the bound
    ''' becomes 3. When only one fluid exists, the array is reset to slot 0 alone.
    ''' </summary>
    Private Sub ButtonIVDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIVDelete.Click
        Dim x

        If UBound(DBIVFluids) = 1 Then
            ReDim DBIVFluids(0)
            changedFluid = True
            populateIVFluidListBox()
            IVClearControls()
            Exit Sub
        End If
        For x = currentlyselectedItem To UBound(DBIVFluids) - 1

            DBIVFluids(x) = DBIVFluids(x + 1)

        Next x
        ReDim Preserve DBIVFluids(UBound(DBIVFluids) - 1)
        changedFluid = True
        populateIVFluidListBox()
        IVClearControls()
    End Sub

    ''' <summary>
    ''' Refreshes the list and then clears the page, returning to add mode with the table unchanged.
    ''' </summary>
    Private Sub ButtonIVFluidClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIVFluidClear.Click
        populateIVFluidListBox()
        IVClearControls()
    End Sub

    Private Sub ComboBoxDrugTypeOfPreparation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDrugTypeOfPreparation.SelectedIndexChanged
        fluidpanel()
    End Sub
    ''' <summary>
    ''' Shows the dose-in panel for every preparation except Tablet and Capsule, matched by exact
    ''' text; checkdrugvalidity asks for the volume only while the panel is visible.
    ''' </summary>
    Private Sub fluidpanel()
        Select Case ComboBoxDrugTypeOfPreparation.Text
            Case "Tablet", "Capsule"
                PanelDrugIn.Visible = False

            Case Else
                PanelDrugIn.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Saves the drug table, clears the flag and resets the page. Because the flag is cleared
    ''' first, DrugClearControls leaves the Save button disabled.
    ''' </summary>
    Private Sub ButtonDrugSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugSave.Click
        SaveDrug("")
        changedDrug = False
        populateDrugListBox()
        DrugClearControls()
    End Sub

    Private Sub ButtonDrugClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugClear.Click
        populateDrugListBox()
        DrugClearControls()
    End Sub

    ''' <summary>
    ''' Loads the drug at slot row + 1 into the page.
    ''' </summary>
    Private Sub ListBoxDrug_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxDrug.SelectedIndexChanged
        displayDrug(ListBoxDrug.SelectedIndex + 1)
        ButtonDrugEdit.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates the page, overwrites the selected slot through addDrug, then rebuilds the list and
    ''' reselects the edited drug by its caption so it shows again at its sorted position. Any
    ''' exception after validation ends the handler without a message.
    ''' </summary>
    Private Sub ButtonDrugEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugEdit.Click
        Const valid As Boolean = True
        If checkdrugvalidity() = valid Then
            Dim slot
            Dim strength As New metricNo(0, "m", "g", 1)
            Dim volume As New metricNo(0, "m", "g", 1)
            Dim tempstring As String
            slot = ListBoxDrug.SelectedIndex + 1
            Try
                addDrug(ListBoxDrug.SelectedIndex + 1)
                ' The caption is built from the edited entry after addDrug, so the row is reselected
                ' by its new text wherever the sort places it.
                tempstring = DBDrug(slot).GenericName & " " & DBDrug(slot).DoseForm & " "
                strength = New metricNo(DBDrug(slot).Dose, DBDrug(slot).DosePrefix, "g", 1)

                tempstring = tempstring & strength.shortValue


                If DBDrug(slot).DoseIn > 0 Then
                    volume = New metricNo(DBDrug(slot).DoseIn, DBDrug(slot).DoseInPrefix, "l", 1)
                    tempstring = tempstring & " in " & volume.shortValue
                End If

                changedDrug = True
                populateDrugListBox()
                ' Setting SelectedItem picks the first row whose text equals the caption, so when
                ' two drugs share a caption the first one is chosen.
                ListBoxDrug.SelectedItem = tempstring
                ' The slot the edited drug holds after the list was re-sorted.
                displayDrug(ListBoxDrug.SelectedIndex + 1)
            Catch

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Removes slot drugcurrentlyselecteditem by shifting later drugs down one and shrinking the
    ''' array; a single drug resets the array to slot 0 alone.
    ''' </summary>
    Private Sub ButtonDrugDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugDelete.Click
        Dim x

        If UBound(DBDrug) = 1 Then
            ReDim DBDrug(0)
            changedDrug = True
            populateDrugListBox()
            DrugClearControls()
            Exit Sub
        End If
        For x = drugcurrentlyselecteditem To UBound(DBDrug) - 1

            DBDrug(x) = DBDrug(x + 1)

        Next x
        ReDim Preserve DBDrug(UBound(DBDrug) - 1)
        changedDrug = True
        populateDrugListBox()
        DrugClearControls()
    End Sub

    ''' <summary>
    ''' On closing, asks about each table whose changed flag is set, in the order abbreviations,
    ''' drugs, fluids, and saves that table on Yes. No answer cancels the close, and loadDatabases
    ''' is called last whatever the answers were.
    ''' </summary>
    Private Sub FormDatabases_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Dim message, msg_title As String
        Dim CancelSaveOptions As Microsoft.VisualBasic.MsgBoxStyle
        Dim response As Microsoft.VisualBasic.MsgBoxResult
        Const valid As Boolean = True
        msg_title = "Save Database"
        CancelSaveOptions = MsgBoxStyle.YesNo
        If changedAbb = valid Then
            message = "Would you like to save changes to the abbreviations database?"
            response = MsgBox(message, CancelSaveOptions, msg_title)
            If response = MsgBoxResult.Yes Then SaveAbbreviations("")
        End If

        If changedDrug = valid Then
            message = "Would you like to save changes to the drug database?"
            response = MsgBox(message, CancelSaveOptions, msg_title)
            If response = MsgBoxResult.Yes Then SaveDrug("")

        End If

        If changedFluid = valid Then
            message = "Would you like to save changes to the fluid database?"
            response = MsgBox(message, CancelSaveOptions, msg_title)
            If response = MsgBoxResult.Yes Then SaveIVFluids("")
        End If

        loadDatabases()
    End Sub

    Private Sub ButtonDrugInstructionsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugInstructionsClear.Click
        TextBoxDrugInstructions.Text = ""
        PopulateDrugInstructionsList()

    End Sub
    ''' <summary>
    ''' Lists DrugInstructionsTemp from slot 1, so row i is slot i + 1, then resets the selection
    ''' and turns Edit and Delete off. When there are no instructions, the list is emptied and the
    ''' routine returns before that reset.
    ''' </summary>
    Private Sub PopulateDrugInstructionsList()
        ListBoxDrugInstructions.Items.Clear()
        Dim x
        Dim UBValue
        UBValue = UBound(DrugInstructionsTemp)
        If UBValue < 1 Then Exit Sub
        For x = 1 To UBValue
            ListBoxDrugInstructions.Items.Add(DrugInstructionsTemp(x))
        Next x
        drugInstructionsCurrentlySelectedItem = -1
        ButtonDrugInstructionsDelete.Enabled = False
        ButtonDrugInstructionsEdit.Enabled = False

    End Sub

    ''' <summary>
    ''' Row i is slot i + 1 in DrugInstructionsTemp. The text is copied into the box so the Edit
    ''' button can write it back changed.
    ''' </summary>
    Private Sub ListBoxDrugInstructions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxDrugInstructions.SelectedIndexChanged
        drugInstructionsCurrentlySelectedItem = ListBoxDrugInstructions.SelectedIndex + 1
        TextBoxDrugInstructions.Text = DrugInstructionsTemp(drugInstructionsCurrentlySelectedItem)
        ButtonDrugInstructionsDelete.Enabled = True
        ButtonDrugInstructionsEdit.Enabled = True
    End Sub

    ''' <summary>
    ''' Add is enabled only while the box has text, so a blank instruction cannot be appended.
    ''' </summary>
    Private Sub TextBoxDrugInstructions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDrugInstructions.TextChanged
        If TextBoxDrugInstructions.Text = "" Then
            ButtonDrugInstructionsAdd.Enabled = False
        Else
            ButtonDrugInstructionsAdd.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Appends the box text after the last instruction. With slots 1 and 2 filled the bound goes
    ''' from 2 to 3; with none, the bound 0 becomes 1.
    ''' </summary>
    Private Sub ButtonDrugInstructionsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugInstructionsAdd.Click
        Dim UBValue
        UBValue = UBound(DrugInstructionsTemp)
        If UBValue < 1 Then
            UBValue = 1
        Else
            UBValue += 1
        End If
        ReDim Preserve DrugInstructionsTemp(UBValue)
        DrugInstructionsTemp(UBValue) = TextBoxDrugInstructions.Text
        PopulateDrugInstructionsList()
    End Sub

    ''' <summary>
    ''' Removes the selected instruction by shifting later ones down and dropping the last; removing
    ''' the only instruction resets the array to slot 0.
    ''' </summary>
    Private Sub ButtonDrugInstructionsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugInstructionsDelete.Click
        Dim x
        Dim UBValue = UBound(DrugInstructionsTemp)
        If UBValue = 1 Then
            ReDim DrugInstructionsTemp(0)
            PopulateDrugInstructionsList()
            ButtonDrugInstructionsEdit.Enabled = False
            ButtonDrugInstructionsDelete.Enabled = False
            Exit Sub
        End If
        For x = drugInstructionsCurrentlySelectedItem To UBValue - 1
            DrugInstructionsTemp(x) = DrugInstructionsTemp(x + 1)

        Next x
        ReDim Preserve DrugInstructionsTemp(UBound(DrugInstructionsTemp) - 1)
        PopulateDrugInstructionsList()
    End Sub

    ''' <summary>
    ''' Replaces the selected instruction with the box text. The click is ignored when the box is
    ''' blank or nothing is selected.
    ''' </summary>
    Private Sub ButtonDrugInstructionsEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugInstructionsEdit.Click
        If TextBoxDrugInstructions.Text = "" Then Exit Sub
        If drugInstructionsCurrentlySelectedItem < 1 Then Exit Sub
        DrugInstructionsTemp(drugInstructionsCurrentlySelectedItem) = TextBoxDrugInstructions.Text
        PopulateDrugInstructionsList()
    End Sub

    ''' <summary>
    ''' Both checks always run, so an entry missing both text and a topic shows two messages before
    ''' returning False.
    ''' </summary>
    Private Function checkAbbreviationvalidity() As Boolean
        Const valid As Boolean = True
        Dim checkValidate As Boolean
        checkValidate = True
        If TextBoxAbbreviation.Text = "" Or TextBoxAbbreviationDefinition.Text = "" Then
            checkValidate = False
            MsgBox("Please enter a value for the abbreviation name and definition")
        End If

        Dim checked As Boolean = False
        If RadioButtonAbbreviation1.Checked = valid Then checked = True
        If RadioButtonAbbreviation2.Checked = valid Then checked = True
        If RadioButtonAbbreviation3.Checked = valid Then checked = True
        If checked = False Then
            checkValidate = False
            MsgBox("Please enter a value for the abbreviation class")
        End If
        checkAbbreviationvalidity = checkValidate
    End Function

    ''' <summary>
    ''' Grows DBAbbreviations by one and fills the new slot. The lower limit of 1 keeps slot 0
    ''' unused even when the bound was below 0.
    ''' </summary>
    Private Sub ButtonAbbreviationAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbreviationAdd.Click
        Const valid As Boolean = True

        If checkAbbreviationvalidity() = valid Then
            changedAbb = True
            Dim UBValue
            UBValue = UBound(DBAbbreviations) + 1
            If UBValue < 1 Then UBValue = 1
            ReDim Preserve DBAbbreviations(UBValue)
            addAbbreviation(UBValue)
            populateAbbreviationListBox()
        End If
    End Sub

    ''' <summary>
    ''' Overwrites slot row + 1 with the page; the list row matches the sorted array, so this is the
    ''' abbreviation that was shown.
    ''' </summary>
    Private Sub ButtonAbbreviationEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbreviationEdit.Click
        Const valid As Boolean = True
        If checkAbbreviationvalidity() = valid Then
            Try
                addAbbreviation(ListBoxAbbreviation.SelectedIndex + 1)
                populateAbbreviationListBox()
                AbbreviationsClearControls()
                changedAbb = True
            Catch
            End Try
        End If
    End Sub

    Private Sub ButtonAbbreviationClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbreviationClear.Click

        AbbreviationsClearControls()
        populateAbbreviationListBox()
    End Sub

    ''' <summary>
    ''' The flag is cleared first so the refresh leaves Save disabled; then the table is saved.
    ''' </summary>
    Private Sub ButtonAbbreviationSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbreviationSave.Click
        changedAbb = False
        populateAbbreviationListBox()
        AbbreviationsClearControls()
        SaveAbbreviations("")
        ButtonAbbreviationSave.Enabled = False
    End Sub

    Private Sub ListBoxAbbreviation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxAbbreviation.SelectedIndexChanged
        displayAbbreviation(ListBoxAbbreviation.SelectedIndex + 1)
        ButtonAbbreviationEdit.Enabled = True
    End Sub

    ''' <summary>
    ''' Removes slot AbbreviationSelected by shifting later entries down; a single entry resets the
    ''' array to slot 0 alone. The changed flag is set before either path runs.
    ''' </summary>
    Private Sub ButtonDeleteAbbreviation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteAbbreviation.Click
        Dim x

        changedAbb = True
        If UBound(DBAbbreviations) = 1 Then
            ReDim DBAbbreviations(0)
            populateAbbreviationListBox()
            AbbreviationsClearControls()
            Exit Sub
        End If
        For x = AbbreviationSelected To UBound(DBAbbreviations) - 1
            DBAbbreviations(x) = DBAbbreviations(x + 1)

        Next x
        ReDim Preserve DBAbbreviations(UBound(DBAbbreviations) - 1)
        populateAbbreviationListBox()
        AbbreviationsClearControls()

    End Sub
    ''' <summary>
    ''' checkAbbreviation(0) falls through to Case Else and unchecks all three topic buttons.
    ''' </summary>
    Private Sub AbbreviationsClearControls()
        AbbreviationSelected = -1
        ButtonDeleteAbbreviation.Enabled = False
        ButtonAbbreviationEdit.Enabled = False
        TextBoxAbbreviation.Text = ""
        TextBoxAbbreviationDefinition.Text = ""
        checkAbbreviation(0)
    End Sub

    ''' <summary>
    ''' Shows slot x, checks its topic button and records x for the delete button.
    ''' </summary>
    Private Sub displayAbbreviation(ByVal x)
        TextBoxAbbreviation.Text = DBAbbreviations(x).name
        TextBoxAbbreviationDefinition.Text = DBAbbreviations(x).Definition
        checkAbbreviation(DBAbbreviations(x).topic)
        AbbreviationSelected = x
        ButtonDeleteAbbreviation.Enabled = True
        ButtonAbbreviationEdit.Enabled = True

    End Sub
    ''' <summary>
    ''' Checks only the button for topic 1, 2 or 3. Any other value leaves all three unchecked,
    ''' which checkAbbreviationvalidity then rejects.
    ''' </summary>
    Private Sub checkAbbreviation(ByVal topic)
        Select Case topic
            Case 1
                RadioButtonAbbreviation1.Checked = True
                RadioButtonAbbreviation2.Checked = False
                RadioButtonAbbreviation3.Checked = False
            Case 2
                RadioButtonAbbreviation1.Checked = False
                RadioButtonAbbreviation2.Checked = True
                RadioButtonAbbreviation3.Checked = False
            Case 3
                RadioButtonAbbreviation1.Checked = False
                RadioButtonAbbreviation2.Checked = False
                RadioButtonAbbreviation3.Checked = True
            Case Else
                RadioButtonAbbreviation1.Checked = False
                RadioButtonAbbreviation2.Checked = False
                RadioButtonAbbreviation3.Checked = False
        End Select

    End Sub

    Private Sub RadioButtonAbbreviation2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAbbreviation2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Opens the picture dialog modally and, once it closes, updates the button icon from
    ''' drugpicture.
    ''' </summary>
    Private Sub ButtonDrugPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugPicture.Click
        Dim PictureForm As New FormDrugPicture
        PictureForm.ShowDialog(Me)
        ShowDrugPicInButton()
    End Sub
    ''' <summary>
    ''' Image 1 marks a drug with no picture, and image 0 marks one with a picture.
    ''' </summary>
    Private Sub ShowDrugPicInButton()
        If drugpicture = "" Then
            ButtonDrugPicture.Image = ImageList1.Images(1)
        Else
            ButtonDrugPicture.Image = ImageList1.Images(0)
        End If
    End Sub
    ''' <summary>
    ''' Opens the properties dialog for the current tab: index 0 for abbreviations, 1 for drugs and
    ''' 2 for IV fluids. Any other index does nothing.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                Dim Properties As New FormAbbreviationDatabaseProperties
                Properties.ShowDialog(Me)
            Case 1
                Dim Properties As New FormDrugDatabaseProperties
                Properties.ShowDialog(Me)
            Case 2
                Dim Properties As New FormIVFluidsProperties
                Properties.ShowDialog(Me)
        End Select

    End Sub

    ''' <summary>
    ''' Validates the page and appends the drug in a new last slot through addDrug. Its caption is
    ''' built before the list is re-sorted, and the row with that caption is then selected, so the
    ''' new drug is found wherever sorting places it.
    ''' </summary>
    Private Sub ButtonDrugAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrugAdd.Click
        Const valid As Boolean = True
        If checkdrugvalidity() = valid Then
            Dim UBValue, x
            Dim strength As New metricNo(0, "m", "g", 1)
            Dim volume As New metricNo(0, "m", "g", 1)
            Dim tempstring As String

            UBValue = UBound(DBDrug) + 1

            ' This keeps slot 0 unused even when the array's bound was below 0.
            If UBValue < 1 Then UBValue = 1
            ReDim Preserve DBDrug(UBValue)
            addDrug(UBValue)
            changedDrug = True
            x = UBValue

            tempstring = DBDrug(x).GenericName & " " & DBDrug(x).DoseForm & " "
            strength = New metricNo(DBDrug(x).Dose, DBDrug(x).DosePrefix, "g", 1)

            tempstring = tempstring & strength.shortValue
            If DBDrug(x).DoseIn > 0 Then
                volume = New metricNo(DBDrug(x).DoseIn, DBDrug(x).DoseInPrefix, "l", 1)
                tempstring = tempstring & " in " & volume.shortValue
            End If
            populateDrugListBox()
            ListBoxDrug.SelectedItem = tempstring
        End If


    End Sub

    ''' <summary>
    ''' Opens the help file at the keyword index entry for the drug database, whatever tab is
    ''' showing.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Const HELP_FILE As String = "DrugCalcs.chm"
        Const HELP_TOPIC As String = "Drug Database"
        System.Windows.Forms.Help.ShowHelp(Me, HELP_FILE, HelpNavigator.KeywordIndex, HELP_TOPIC)

    End Sub

    ''' <summary>
    ''' The reverse of displayDrug: stores a new Drug built from the page's fields in the slot.
    ''' </summary>
    Private Sub addDrug(ByVal slot As Integer)
        Dim y As Integer
        ' Always a new Drug, since its instruction setter only appends.
        DBDrug(slot) = New Drug
        DBDrug(slot).GenericName = TextBoxDrugGenericName.Text
        DBDrug(slot).TradeName = TextBoxDrugTradeName.Text
        DBDrug(slot).DoseForm = ComboBoxDrugTypeOfPreparation.Text
        DBDrug(slot).DrugClass = ComboBoxDrugClass.Text
        ' The strength text is converted implicitly; checkdrugvalidity has already confirmed it
        ' parses.
        DBDrug(slot).Dose = TextBoxDrugDose.Text
        DBDrug(slot).DosePrefix = ListBoxDrugDoseUnit.Text
        ' Solid forms keep DoseIn at 0, which is what marks a drug as solid.
        If Not ISSOLID(ComboBoxDrugTypeOfPreparation.Text) Then
            DBDrug(slot).DoseIn = TextBoxDrugDoseIn.Text
            DBDrug(slot).DoseInPrefix = ComboBoxDrugDoseInUnits.Text
        End If
        ' Range values go through blankAsZero because only one of the two ranges needs to be
        ' entered.
        DBDrug(slot).DoseRangeFrom = blankAsZero(TextBoxDrugUsualDoseFrom.Text)
        DBDrug(slot).DoseRangeFromPrefix = ComboBoxDrugUsualDoseFromUnit.Text
        DBDrug(slot).DoseRangeTo = blankAsZero(TextBoxDrugUsualDoseTo.Text)
        DBDrug(slot).DoseRangeToPrefix = ComboBoxDrugUsualDoseToUnit.Text
        DBDrug(slot).DoseIncrement = blankAsZero(TextBoxDrugDoseIncrement.Text)
        DBDrug(slot).DoseIncrementPrefix = ComboBoxDrugIncrementUnit.Text
        DBDrug(slot).PaediatricRangeFrom = blankAsZero(TextBoxKgDoseFrom.Text)
        DBDrug(slot).PaediatricRangeFromPrefix = ComboBoxKgDoseFromUnit.Text
        DBDrug(slot).PaediatricRangeTo = blankAsZero(TextBoxKgDoseTo.Text)
        DBDrug(slot).PaediatricRangeToPrefix = ComboBoxKgDoseToUnit.Text
        DBDrug(slot).PaediatricIncrement = blankAsZero(TextBoxKgDoseIncrement.Text)
        DBDrug(slot).PaediatricIncrementPrefix = ComboBoxKgDoseIncrementUnit.Text
        ' Spare holds the divided doses; any text in Spare1 means paediatric and in Spare2 per m².
        DBDrug(slot).Spare = TextBoxDividedDoses.Text
        If RadioButtonPaediatric1.Checked Then DBDrug(slot).Spare1 = RadioButtonPaediatric1.Text Else DBDrug(slot).Spare1 = ""
        If RadioButton2.Checked Then DBDrug(slot).Spare2 = RadioButton2.Text Else DBDrug(slot).Spare2 = ""
        DBDrug(slot).Picture = drugpicture
        ' Copies instructions from slot 1 onward. With only slot 0, the loop runs zero times and
        ' the drug gets no instructions.
        For y = 1 To UBound(DrugInstructionsTemp)
            DBDrug(slot)(y) = DrugInstructionsTemp(y)
        Next y
        ' The class text is passed to AddDrugClass every time a drug is stored.
        AddDrugClass(ComboBoxDrugClass.Text)
    End Sub

    ''' <summary>
    ''' One of the two dose ranges may be left blank, and a blank counts as 0.
    ''' </summary>
    Private Function blankAsZero(ByVal text As String) As Double
        ' A blank gives 0, which displayDrug later treats as no range. Any other text goes through
        ' CDbl, which throws if it is not a number.
        If text = "" Then Return 0
        Return CDbl(text)
    End Function
End Class
