' Localizes the program's dialogs. initDialog picks a routine by the form's Name, and each routine
' fills the form's captions, labels, grid column headers and combo lists with locale.getMessage
' texts looked up by number. translate converts one piece of displayed combo text from one locale
' to another: it finds which message number yields that text under the source locale, then reads
' the same number under the target locale, with transVar doing each single lookup. Both functions
' work by switching the locale id held by frmLocale.LorvoRoLoc1, and translate leaves it set to
' the target. Option Compare Text makes every string Select Case in this module ignore letter
' case.
Option Compare Text

Module mensajes
    ''' <summary>
    ''' Declared As Object, so any member call made on it is late bound and resolved at run time.
    ''' </summary>
    Public lorvoRo As Object

    ''' <summary>
    ''' Entry point for localizing a form that has just been created. The routine is chosen by the
    ''' form's Name property, not by its type, so a form whose Name matches no Case is left
    ''' untouched and no error is raised.
    ''' </summary>
    Public Sub initDialog(ByRef f As Windows.Forms.Form)

        ' Because of Option Compare Text, the Name is compared without regard to case: a form
        ' whose Name is "frmSql" still takes the "frmSQL" branch.
        Select Case f.Name

            Case "frmAddColumn"
                ' Each routine declares a specific form type while f is a plain Form. The call
                ' therefore converts f implicitly, and a form whose Name matches a Case but whose
                ' type differs fails here with an InvalidCastException. Because the parameter is
                ' ByRef and the types differ, the language passes a converted copy and writes it
                ' back afterwards. The routines never reassign f, so the write-back has no effect.
                frmAddColumnInit(f)
            Case "frmAddCondition"
                frmAddConditionInit(f)
            Case "frmAddDimension"
                frmAddDimensionInit(f)
            Case "frmAddLevel"
                frmAddLevelInit(f)
            Case "frmAddMeasure"
                frmAddMeasureInit(f)
            Case "frmAddMember"
                frmAddMemberInit(f)
            Case "frmAddPrompt"
                frmAddPromptInit(f)
            Case "frmAddProperty"
                frmAddPropertyInit(f)
            Case "frmAddTable"
                frmAddTableInit(f)
            Case "frmMdx"
                frmMdxInit(f)
            Case "frmSelectColumn"
                frmSelectColumnInit(f)
            Case "frmSQL"
                frmSqlInit(f)
            Case "frmViewData"
                frmViewDataInit(f)
            Case "frmVelvoTo"
                frmVelvoToInit(f)
            Case "frmPrompts"
                frmPromptsInit(f)
            Case "frmAddHierarchy"
                frmAddHierarchyInit(f)
            Case "frmAddLevelOption"
                frmAddLevelOptionInit(f)
            Case "frmAddDimensionOption"
                frmAddDimensionOptionInit(f)
        End Select

    End Sub

    ''' <summary>
    ''' Fills the column dialog. cmb(1) gets messages 3009 to 3011 and cmb(2) gets 3104 to 3109. All
    ''' of these numbers appear in translate, so text chosen from either list can be carried between
    ''' locales there.
    ''' </summary>
    Private Sub frmAddColumnInit(ByRef f As frmAddColumn)
        With f
            .Text = locale.getMessage(3100)
            ' 3003 and 3004 are the caption pair used for cmd(0)/cmd(1) across most dialogs here.
            ' Changing either message changes every dialog that uses it.
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)
            ' The combo is passed to removeCmb before items are added, so the list is rebuilt from
            ' the message table each time this routine runs. The item order follows the ascending
            ' message numbers.
            removeCmb(.cmb(1))
            With .cmb(1)
                .Items.Add(locale.getMessage(3009))
                .Items.Add(locale.getMessage(3010))
                .Items.Add(locale.getMessage(3011))
            End With

            removeCmb(.cmb(2))
            With .cmb(2)
                .Items.Add(locale.getMessage(3104))
                .Items.Add(locale.getMessage(3105))
                .Items.Add(locale.getMessage(3106))
                .Items.Add(locale.getMessage(3107))
                .Items.Add(locale.getMessage(3108))
                .Items.Add(locale.getMessage(3109))
            End With

            .lbli(0).Text = locale.getMessage(3110)
            .lbli(2).Text = locale.getMessage(3111)


            .lblt(0).Text = locale.getMessage(3112)
            .lblt(1).Text = locale.getMessage(3014)
            .lblt(2).Text = locale.getMessage(3018)
            ' Headers are assigned by column index. The grid must already have at least five
            ' columns, or the column collection indexer throws ArgumentOutOfRangeException.
            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3013)
                .Columns(1).HeaderText = locale.getMessage(3015)
                .Columns(2).HeaderText = locale.getMessage(3020)
                .Columns(3).HeaderText = locale.getMessage(3019)
                .Columns(4).HeaderText = locale.getMessage(3016)
            End With
        End With
    End Sub

    ''' <summary>
    ''' Fills the condition dialog. The ten entries 3201 to 3210 in cmb(0) all have a matching case
    ''' in translate.
    ''' </summary>
    Private Sub frmAddConditionInit(ByRef f As frmAddCondition)
        With f
            .Text = locale.getMessage(3200)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)
            removeCmb(.cmb(0))
            With .cmb(0)
                .Items.Add(locale.getMessage(3201))
                .Items.Add(locale.getMessage(3202))
                .Items.Add(locale.getMessage(3203))
                .Items.Add(locale.getMessage(3204))
                .Items.Add(locale.getMessage(3205))
                .Items.Add(locale.getMessage(3206))
                .Items.Add(locale.getMessage(3207))
                .Items.Add(locale.getMessage(3208))
                .Items.Add(locale.getMessage(3209))
                .Items.Add(locale.getMessage(3210))
            End With
            .Label1.Text = locale.getMessage(3211)
            .Label2(0).Text = locale.getMessage(3212)
            ' 3018 is shared with frmAddColumn's lblt(2) and frmAddMember's Label4.
            .Label2(1).Text = locale.getMessage(3018)
            .Label2(2).Text = locale.getMessage(3214)
            .Label2(3).Text = locale.getMessage(3220)
            .lblBetween.Text = locale.getMessage(3215)
            ' This seven-header sequence (3013, 3015, 3020, 3024, 3014, 3016, 3025) is repeated
            ' unchanged for dg03_0 and dg07_0 in frmVelvoToInit. Editing one of these messages
            ' changes all three grids.
            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3013)
                .Columns(1).HeaderText = locale.getMessage(3015)
                .Columns(2).HeaderText = locale.getMessage(3020)
                .Columns(3).HeaderText = locale.getMessage(3024)
                .Columns(4).HeaderText = locale.getMessage(3014)
                .Columns(5).HeaderText = locale.getMessage(3016)
                .Columns(6).HeaderText = locale.getMessage(3025)
            End With

        End With
    End Sub

    ''' <summary>
    ''' Fills the dimension dialog and sets the initial enabled and visible state of its txtDTim,
    ''' chkDTim and lblDTim control arrays.
    ''' </summary>
    Private Sub frmAddDimensionInit(ByRef f As frmAddDimension)
        With f
            .Text = locale.getMessage(3300)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)
            .cmd(2).Text = locale.getMessage(4598)

            ' The texts follow a fixed mapping. txtDTim(n) for n from 21 to 30 shows message
            ' 3300+n, and chkDTim(k) for k from 0 to 9 shows 3321+k. So chkDTim(3) and txtDTim(24)
            ' both show 3324.
            .txtDTim(21).Text = locale.getMessage(3321)
            .txtDTim(22).Text = locale.getMessage(3322)
            .txtDTim(23).Text = locale.getMessage(3323)
            .txtDTim(24).Text = locale.getMessage(3324)
            .txtDTim(25).Text = locale.getMessage(3325)
            .txtDTim(26).Text = locale.getMessage(3326)
            .txtDTim(27).Text = locale.getMessage(3327)
            .txtDTim(28).Text = locale.getMessage(3328)
            .txtDTim(29).Text = locale.getMessage(3329)
            .txtDTim(30).Text = locale.getMessage(3330)
            .chkDTim(0).Text = locale.getMessage(3321)
            .chkDTim(1).Text = locale.getMessage(3322)
            .chkDTim(2).Text = locale.getMessage(3323)
            .chkDTim(3).Text = locale.getMessage(3324)
            .chkDTim(4).Text = locale.getMessage(3325)
            .chkDTim(5).Text = locale.getMessage(3326)
            .chkDTim(6).Text = locale.getMessage(3327)
            .chkDTim(7).Text = locale.getMessage(3328)
            .chkDTim(8).Text = locale.getMessage(3329)
            .chkDTim(9).Text = locale.getMessage(3330)
            .cmdDTim.Text = locale.getMessage(3005)


            .chk(0).Text = locale.getMessage(3331)
            .chk(7).Text = locale.getMessage(3338)
            .txtNivelTotal.Text = locale.getMessage(3339)

            ' lblDTim(k) shows 3340+k for k from 0 to 9.
            .lblDTim(0).Text = locale.getMessage(3340)
            .lblDTim(1).Text = locale.getMessage(3341)
            .lblDTim(2).Text = locale.getMessage(3342)
            .lblDTim(3).Text = locale.getMessage(3343)
            .lblDTim(4).Text = locale.getMessage(3344)
            .lblDTim(5).Text = locale.getMessage(3345)
            .lblDTim(6).Text = locale.getMessage(3346)
            .lblDTim(7).Text = locale.getMessage(3347)
            .lblDTim(8).Text = locale.getMessage(3348)
            .lblDTim(9).Text = locale.getMessage(3349)
            .Label3.Text = locale.getMessage(3350)
            .Label2.Text = locale.getMessage(3017)
            .Label5.Text = locale.getMessage(3352)

            Dim i As Integer
            ' Disables txtDTim(1) through txtDTim(20), which leaves the 21 to 30 entries filled
            ' above editable. Each index in 1..20 must exist in the control array.
            For i = 1 To 20
                .txtDTim(i).Enabled = False
            Next
            ' Starts at 2, so lblDTim(0) and lblDTim(1) stay enabled. Count - 1 is used as the
            ' last index, which relies on the array's indices running from 0 without gaps.
            For i = 2 To .lblDTim.Count - 1
                .lblDTim(i).Enabled = False
            Next

            Dim temp As Boolean

            ' g_advance is saved, cleared and restored around the hiding below. None of the four
            ' hidden controls read it here, so its value after this block equals its value before.
            temp = g_advance
            g_advance = False
            ' The hidden controls are the seventh slot of each group of ten. chkDTim(6) and
            ' txtDTim(27) both carry message 3327, and txtDTim(7) and txtDTim(17) share the same
            ' units digit within the disabled range.
            .chkDTim(6).Visible = False
            .txtDTim(7).Visible = False
            .txtDTim(17).Visible = False
            .txtDTim(27).Visible = False
            g_advance = temp
        End With
    End Sub

    ''' <summary>
    ''' Fills the level dialog. cmd(5) and cmd(6) take 4591 and 4592, the same texts that
    ''' frmAddDimensionOptionInit puts on its cmd(0) and cmd(1).
    ''' </summary>
    Private Sub frmAddLevelInit(ByRef f As frmAddLevel)
        With f
            .Text = locale.getMessage(3400)


            .cmd(0).Text = locale.getMessage(3005)
            .cmd(4).Text = locale.getMessage(4583)
            .cmd(5).Text = locale.getMessage(4591)
            .cmd(6).Text = locale.getMessage(4592)

            .label4(0).Text = locale.getMessage(3441)
            .label4(2).Text = locale.getMessage(3447)
            ' 3055 is also used for frmAddProperty's Label1(1).
            .Label2.Text = locale.getMessage(3055)
            .lblDim.Text = locale.getMessage(3429)

            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3448)
                .Columns(1).HeaderText = locale.getMessage(3449)
                .Columns(2).HeaderText = locale.getMessage(3450)
                .Columns(3).HeaderText = locale.getMessage(3451)
                .Columns(4).HeaderText = locale.getMessage(3452)
                .Columns(5).HeaderText = locale.getMessage(3453)
            End With

            Dim temp As Boolean


            ' Nothing runs between saving and restoring, so g_advance keeps its value across this
            ' routine.
            temp = g_advance
            g_advance = False
            g_advance = temp
        End With
    End Sub

    ''' <summary>
    ''' Fills the measure dialog's three combos. It then shows or hides the extra controls from the
    ''' g_advance value current at this call.
    ''' </summary>
    Private Sub frmAddMeasureInit(ByRef f As frmAddMeasure)
        With f
            .Text = locale.getMessage(3500)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)

            ' Items 3501 to 3504 all have cases in translate.
            removeCmb(.cmb(0))
            With .cmb(0)
                .Items.Add(locale.getMessage(3501))
                .Items.Add(locale.getMessage(3502))
                .Items.Add(locale.getMessage(3503))
                .Items.Add(locale.getMessage(3504))
            End With
            ' Only the first four of these thirteen items (3505 to 3508) have cases in translate.
            ' Text from items 3509 to 3517 passes through translate unchanged.
            removeCmb(.cmb(1))
            With .cmb(1)
                .Items.Add(locale.getMessage(3505))
                .Items.Add(locale.getMessage(3506))
                .Items.Add(locale.getMessage(3507))
                .Items.Add(locale.getMessage(3508))
                .Items.Add(locale.getMessage(3509))
                .Items.Add(locale.getMessage(3510))
                .Items.Add(locale.getMessage(3511))
                .Items.Add(locale.getMessage(3512))
                .Items.Add(locale.getMessage(3513))
                .Items.Add(locale.getMessage(3514))
                .Items.Add(locale.getMessage(3515))
                .Items.Add(locale.getMessage(3516))
                .Items.Add(locale.getMessage(3517))
            End With
            ' Of these fifteen items (3524 to 3538), only 3524 has a case in translate. The other
            ' fourteen pass through unchanged.
            removeCmb(.cmb(2))
            With .cmb(2)
                .Items.Add(locale.getMessage(3524))
                .Items.Add(locale.getMessage(3525))
                .Items.Add(locale.getMessage(3526))
                .Items.Add(locale.getMessage(3527))
                .Items.Add(locale.getMessage(3528))
                .Items.Add(locale.getMessage(3529))
                .Items.Add(locale.getMessage(3530))
                .Items.Add(locale.getMessage(3531))
                .Items.Add(locale.getMessage(3532))
                .Items.Add(locale.getMessage(3533))
                .Items.Add(locale.getMessage(3534))
                .Items.Add(locale.getMessage(3535))
                .Items.Add(locale.getMessage(3536))
                .Items.Add(locale.getMessage(3537))
                .Items.Add(locale.getMessage(3538))
            End With
            .chk(0).Text = locale.getMessage(3539)
            .lbli(1).Text = locale.getMessage(3540)
            .lbli(2).Text = locale.getMessage(3541)
            .lbli(3).Text = locale.getMessage(3542)

            .lblt(0).Text = locale.getMessage(3017)
            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3015)
                .Columns(1).HeaderText = locale.getMessage(3023)
                .Columns(2).HeaderText = locale.getMessage(3014)
                .Columns(3).HeaderText = locale.getMessage(3016)

            End With
            ' Visibility is copied from g_advance once, here. This routine does not follow later
            ' changes to g_advance on a dialog that is already open.
            .cmb(1).Visible = g_advance
            .cmb(2).Visible = g_advance
            .chk(0).Visible = g_advance
            .lbli(2).Visible = g_advance
            .lbli(3).Visible = g_advance


        End With
    End Sub

    ''' <summary>
    ''' Fills the member dialog. Label1 and grid column 0 share message 3027, and Labels 4 to 7
    ''' together with the grid reuse numbers that appear again in the dg11_0 headers of the main
    ''' form.
    ''' </summary>
    Private Sub frmAddMemberInit(ByRef f As frmAddMember)
        With f
            .Text = locale.getMessage(3600)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)

            .Label1.Text = locale.getMessage(3027)
            .Label2.Text = locale.getMessage(3608)
            .Label3.Text = locale.getMessage(3603)
            .Label4.Text = locale.getMessage(3018)
            .Label5.Text = locale.getMessage(3017)
            .Label6.Text = locale.getMessage(3609)
            .Label7.Text = locale.getMessage(3610)

            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3027)
                .Columns(1).HeaderText = locale.getMessage(3019)
            End With
            ' The caller fills cmb(0) after this; cmb(2) is cleared so that filling the dialog
            ' again does not add the thirteen choices a second time.
            removeCmb(.cmb(2))
            With .cmb(2).Items
                .Add(locale.getMessage(3611))
                .Add(locale.getMessage(3612))
                .Add(locale.getMessage(3613))
                .Add(locale.getMessage(3614))
                .Add(locale.getMessage(3615))
                .Add(locale.getMessage(3616))
                .Add(locale.getMessage(3617))
                .Add(locale.getMessage(3618))
                .Add(locale.getMessage(3619))
                .Add(locale.getMessage(3620))
                .Add(locale.getMessage(3621))
                .Add(locale.getMessage(3622))
                .Add(locale.getMessage(3623))
            End With
        End With
    End Sub

    ''' <summary>
    ''' Fills the prompt dialog. The four combo entries (3009, 3010, 3011, 3059) are exactly the
    ''' first four cases tested in translate, and the first three match frmAddColumn's cmb(1).
    ''' </summary>
    Private Sub frmAddPromptInit(ByRef f As frmAddPrompt)
        With f
            .Text = locale.getMessage(3700)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)
            .Label1(0).Text = locale.getMessage(3017)
            .Label1(1).Text = locale.getMessage(3702)
            .Label1(2).Text = locale.getMessage(3703)
            .Label1(3).Text = locale.getMessage(3704)

            removeCmb(.cmb(0))
            With .cmb(0)

                .Items.Add(locale.getMessage(3009))
                .Items.Add(locale.getMessage(3010))
                .Items.Add(locale.getMessage(3011))
                .Items.Add(locale.getMessage(3059))

            End With
        End With
    End Sub

    ''' <summary>
    ''' Fills the property dialog. cmb(0) gets the sixty-five messages 3808 through 3872 in
    ''' ascending order.
    ''' </summary>
    Private Sub frmAddPropertyInit(ByRef f As frmAddProperty)
        With f
            .Text = locale.getMessage(3800)
            .cmd(0).Text = locale.getMessage(3005)
            .cmd(1).Text = locale.getMessage(3003)
            .cmd(2).Text = locale.getMessage(3004)
            .chk(0).Text = locale.getMessage(3801)
            .chk(1).Text = locale.getMessage(3802)
            .Label1(0).Text = locale.getMessage(3803)
            .Label1(1).Text = locale.getMessage(3055)
            .Label1(2).Text = locale.getMessage(3017)
            .Label1(3).Text = locale.getMessage(3806)
            .Label1(4).Text = locale.getMessage(3804)
            .Label1(5).Text = locale.getMessage(3805)


            ' None of the numbers 3808 to 3872 has a case in translate, so text from this list is
            ' returned unchanged by it.
            removeCmb(.cmb(0))
            With .cmb(0).Items
                .Add(locale.getMessage(3808))
                .Add(locale.getMessage(3809))
                .Add(locale.getMessage(3810))
                .Add(locale.getMessage(3811))
                .Add(locale.getMessage(3812))
                .Add(locale.getMessage(3813))
                .Add(locale.getMessage(3814))
                .Add(locale.getMessage(3815))
                .Add(locale.getMessage(3816))
                .Add(locale.getMessage(3817))
                .Add(locale.getMessage(3818))
                .Add(locale.getMessage(3819))
                .Add(locale.getMessage(3820))
                .Add(locale.getMessage(3821))
                .Add(locale.getMessage(3822))
                .Add(locale.getMessage(3823))
                .Add(locale.getMessage(3824))
                .Add(locale.getMessage(3825))
                .Add(locale.getMessage(3826))
                .Add(locale.getMessage(3827))
                .Add(locale.getMessage(3828))
                .Add(locale.getMessage(3829))
                .Add(locale.getMessage(3830))
                .Add(locale.getMessage(3831))
                .Add(locale.getMessage(3832))
                .Add(locale.getMessage(3833))
                .Add(locale.getMessage(3834))
                .Add(locale.getMessage(3835))
                .Add(locale.getMessage(3836))
                .Add(locale.getMessage(3837))
                .Add(locale.getMessage(3838))
                .Add(locale.getMessage(3839))
                .Add(locale.getMessage(3840))
                .Add(locale.getMessage(3841))
                .Add(locale.getMessage(3842))
                .Add(locale.getMessage(3843))
                .Add(locale.getMessage(3844))
                .Add(locale.getMessage(3845))
                .Add(locale.getMessage(3846))
                .Add(locale.getMessage(3847))
                .Add(locale.getMessage(3848))
                .Add(locale.getMessage(3849))
                .Add(locale.getMessage(3850))
                .Add(locale.getMessage(3851))
                .Add(locale.getMessage(3852))
                .Add(locale.getMessage(3853))
                .Add(locale.getMessage(3854))
                .Add(locale.getMessage(3855))
                .Add(locale.getMessage(3856))
                .Add(locale.getMessage(3857))
                .Add(locale.getMessage(3858))
                .Add(locale.getMessage(3859))
                .Add(locale.getMessage(3860))
                .Add(locale.getMessage(3861))
                .Add(locale.getMessage(3862))
                .Add(locale.getMessage(3863))
                .Add(locale.getMessage(3864))
                .Add(locale.getMessage(3865))
                .Add(locale.getMessage(3866))
                .Add(locale.getMessage(3867))
                .Add(locale.getMessage(3868))
                .Add(locale.getMessage(3869))
                .Add(locale.getMessage(3870))
                .Add(locale.getMessage(3871))
                .Add(locale.getMessage(3872))
            End With
        End With
    End Sub

    ''' <summary>
    ''' The three headers 3016, 3013, 3017 repeat as the first three headers of dg02_1 in the main
    ''' form.
    ''' </summary>
    Private Sub frmAddTableInit(ByRef f As frmAddTable)
        With f
            .Text = locale.getMessage(3900)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)
            .Label1.Text = locale.getMessage(3014)
            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3016)
                .Columns(1).HeaderText = locale.getMessage(3013)
                .Columns(2).HeaderText = locale.getMessage(3017)
            End With
        End With

    End Sub

    ''' <summary>
    ''' cmd(0) and cmd(1) both get message 3012, so the two buttons show the same caption.
    ''' </summary>
    Private Sub frmMdxInit(ByRef f As frmMdx)
        With f
            .Text = locale.getMessage(4000)
            .cmd(0).Text = locale.getMessage(3012)
            .cmd(1).Text = locale.getMessage(3012)
            .cmd(2).Text = locale.getMessage(3003)
            .cmd(3).Text = locale.getMessage(3004)
            .lbl(0).Text = locale.getMessage(4001)
            .lbl(1).Text = locale.getMessage(4002)

        End With
    End Sub

    ''' <summary>
    ''' Fills the column selection dialog. Its two grid headers are 3019 and 3014, in that order.
    ''' </summary>
    Private Sub frmSelectColumnInit(ByRef f As frmSelectColumn)
        With f
            .Text = locale.getMessage(4100)

            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)

            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(3019)
                .Columns(1).HeaderText = locale.getMessage(3014)
            End With
        End With

    End Sub

    ''' <summary>
    ''' Captions are set only for cmdSQL(1) to cmdSQL(3). cmdSQL(1) takes the common 3004 text.
    ''' </summary>
    Private Sub frmSqlInit(ByRef f As frmSql)
        With f
            .Text = locale.getMessage(4200)
            .cmdSQL(1).Text = locale.getMessage(3004)
            .cmdSQL(2).Text = locale.getMessage(4201)
            .cmdSQL(3).Text = locale.getMessage(4202)
        End With
    End Sub

    ''' <summary>
    ''' Fills the data viewer's title and its two buttons.
    ''' </summary>
    Private Sub frmViewDataInit(ByRef f As frmViewData)
        With f
            .Text = locale.getMessage(4300)
            .cmdSave.Text = locale.getMessage(4301)
            .cmdAceptar.Text = locale.getMessage(3003)
        End With
    End Sub

    ''' <summary>
    ''' Fills the main form. Control names carry a two-digit group number from 01 to 13 and an
    ''' index, for example _cmd08_3 or dg04_2, and each group gets its heading label lblNN. The
    ''' group's header texts are reused from the dialogs wherever the same message number appears.
    ''' </summary>
    Private Sub frmVelvoToInit(ByRef f As frmVelvoTo)
        Dim i As Int32 = 0
        With f
            .Text = locale.getMessage(4400)


            ' The labels use 4401 to 4405 and then 4408, while 4406, 4407 and 4409 go to the
            ' buttons and lbl01 just below.
            ._lblt01_0.Text = locale.getMessage(4401)
            ._lblt01_1.Text = locale.getMessage(4402)
            ._lblt01_2.Text = locale.getMessage(4403)
            ._lblt01_3.Text = locale.getMessage(4404)
            ._lblt01_4.Text = locale.getMessage(4405)

            ._lblt01_5.Text = locale.getMessage(4408)

            ._cmd01_0.Text = locale.getMessage(4406)
            ._cmd01_1.Text = locale.getMessage(4409)
            .lbl01.Text = locale.getMessage(4407)

            With .dg02_1

                .Columns(0).HeaderText = locale.getMessage(3016)
                .Columns(1).HeaderText = locale.getMessage(3013)
                .Columns(2).HeaderText = locale.getMessage(3017)
                .Columns(3).HeaderText = locale.getMessage(3014)

            End With
            .lbl02.Text = locale.getMessage(4412)
            ._chk03_0.Text = locale.getMessage(4413)
            ' Same seven headers as frmAddCondition's grid and dg07_0.
            With .dg03_0
                .Columns(0).HeaderText = locale.getMessage(3013)
                .Columns(1).HeaderText = locale.getMessage(3015)
                .Columns(2).HeaderText = locale.getMessage(3020)
                .Columns(3).HeaderText = locale.getMessage(3024)
                .Columns(4).HeaderText = locale.getMessage(3014)
                .Columns(5).HeaderText = locale.getMessage(3016)
                .Columns(6).HeaderText = locale.getMessage(3025)

            End With
            .lbl03.Text = locale.getMessage(4414)
            ' dg04_0 and dg04_1 receive identical headers (3013, 3015, 3014).
            With .dg04_0
                .Columns(0).HeaderText = locale.getMessage(3013)
                .Columns(1).HeaderText = locale.getMessage(3015)
                .Columns(2).HeaderText = locale.getMessage(3014)
            End With
            With .dg04_1
                .Columns(0).HeaderText = locale.getMessage(3013)
                .Columns(1).HeaderText = locale.getMessage(3015)
                .Columns(2).HeaderText = locale.getMessage(3014)
            End With
            With .dg04_2
                .Columns(0).HeaderText = locale.getMessage(3023)
            End With
            With .dg04_3
                .Columns(0).HeaderText = locale.getMessage(3023)
            End With
            ' The only grid in group 04 with headers from its own 44xx range.
            With .dg04_4
                .Columns(0).HeaderText = locale.getMessage(4419)
                .Columns(1).HeaderText = locale.getMessage(4420)
                .Columns(2).HeaderText = locale.getMessage(4421)
                .Columns(3).HeaderText = locale.getMessage(4422)
            End With
            ._lbli04_1.Text = locale.getMessage(4423)
            .lbl04.Text = locale.getMessage(4424)
            With .dg05_0
                .Columns(0).HeaderText = locale.getMessage(3017)
                .Columns(1).HeaderText = locale.getMessage(4425)
                .Columns(2).HeaderText = locale.getMessage(3016)
                .Columns(3).HeaderText = locale.getMessage(4426)
            End With
            .lbl05.Text = locale.getMessage(4427)
            ' Columns 4 and 5 reuse 3212 and 3215, the texts of frmAddCondition's Label2(0) and
            ' lblBetween.
            With .dg06_0
                .Columns(0).HeaderText = locale.getMessage(4428)
                .Columns(1).HeaderText = locale.getMessage(4429)
                .Columns(2).HeaderText = locale.getMessage(3023)
                .Columns(3).HeaderText = locale.getMessage(4430)
                .Columns(4).HeaderText = locale.getMessage(3212)
                .Columns(5).HeaderText = locale.getMessage(3215)
                .Columns(6).HeaderText = locale.getMessage(4431)
                .Columns(7).HeaderText = locale.getMessage(4432)
            End With
            ._lbli06_0.Text = locale.getMessage(4433)
            .lbl06.Text = locale.getMessage(4434)
            With .dg07_0
                .Columns(0).HeaderText = locale.getMessage(3013)
                .Columns(1).HeaderText = locale.getMessage(3015)
                .Columns(2).HeaderText = locale.getMessage(3020)
                .Columns(3).HeaderText = locale.getMessage(3024)
                .Columns(4).HeaderText = locale.getMessage(3014)
                .Columns(5).HeaderText = locale.getMessage(3016)
                .Columns(6).HeaderText = locale.getMessage(3025)
            End With
            .lbl07.Text = locale.getMessage(4435)
            ._cmd08_0.Text = locale.getMessage(4436)
            ._cmd08_1.Text = locale.getMessage(4437)
            ._cmd08_2.Text = locale.getMessage(4438)
            ._cmd08_3.Text = locale.getMessage(4439)
            ._cmd08_4.Text = locale.getMessage(3026)
            ._lbli08_0.Text = locale.getMessage(4441)
            ._lbli08_1.Text = locale.getMessage(4442)
            ._lbli08_2.Text = locale.getMessage(4443)
            ._lbli08_3.Text = locale.getMessage(4444)
            ._lbli08_4.Text = locale.getMessage(4445)
            .lbl08.Text = locale.getMessage(4446)
            With .dg09_0
                .Columns(0).HeaderText = locale.getMessage(3023)
                .Columns(1).HeaderText = locale.getMessage(3014)
                .Columns(2).HeaderText = locale.getMessage(3017)
                .Columns(3).HeaderText = locale.getMessage(3025)
                .Columns(4).HeaderText = locale.getMessage(4447)
                .Columns(5).HeaderText = locale.getMessage(3016)
                .Columns(6).HeaderText = locale.getMessage(3022)

            End With
            .lbl09.Text = locale.getMessage(4448)


            ' Captions go to buttons 0, 2 and 6 of group 10. _cmd10_6 uses 4554, from the range
            ' the hierarchy and level-option dialogs draw on.
            ._cmd10_0.Text = locale.getMessage(4449)
            ._cmd10_2.Text = locale.getMessage(4450)
            ._cmd10_6.Text = locale.getMessage(4554)
            With .dg10_0
                .Columns(0).HeaderText = locale.getMessage(4453)
                .Columns(1).HeaderText = locale.getMessage(3021)
                .Columns(2).HeaderText = locale.getMessage(3016)
            End With
            .lbl10.Text = locale.getMessage(4454)
            ' Headers match the member dialog's texts: 3027 as on its Label1, 3017, 3018, 3609 and
            ' 3610 as on Labels 5, 4, 6 and 7.
            With .dg11_0
                .Columns(0).HeaderText = locale.getMessage(3027)
                .Columns(1).HeaderText = locale.getMessage(3017)
                .Columns(2).HeaderText = locale.getMessage(3018)
                .Columns(3).HeaderText = locale.getMessage(3609)
                .Columns(4).HeaderText = locale.getMessage(3610)

            End With
            .lbl11.Text = locale.getMessage(4455)

            ._chk12_0.Text = locale.getMessage(4456)
            ._chk12_1.Text = locale.getMessage(4457)
            ._chk12_2.Text = locale.getMessage(4458)
            ._chk12_3.Text = locale.getMessage(4539)
            ._chk12_4.Text = locale.getMessage(4540)

            ' Both buttons share 3005, the same caption used for frmAddLevel cmd(0),
            ' frmAddProperty cmd(0) and frmAddDimension cmdDTim.
            ._cmd12_0.Text = locale.getMessage(3005)
            ._cmd12_1.Text = locale.getMessage(3005)
            ._opt12_0.Text = locale.getMessage(4460)
            ._opt12_1.Text = locale.getMessage(4461)
            ._lbl12Loc_0.Text = locale.getMessage(4466)
            ._lbl12Loc_2.Text = locale.getMessage(3023)
            .lbl12.Text = locale.getMessage(4468)
            ._cmd13_0.Text = locale.getMessage(4469)
            ._cmd13_1.Text = locale.getMessage(4470)
            ._cmd13_2.Text = locale.getMessage(4471)
            ._cmd13_3.Text = locale.getMessage(4472)
            ._cmd13_4.Text = locale.getMessage(4473)
            ._cmd13_5.Text = locale.getMessage(4531)
            ._lbli13_0.Text = locale.getMessage(4474)
            ._lbli13_1.Text = locale.getMessage(4475)
            ._lbli13_2.Text = locale.getMessage(4476)
            ._lbli13_3.Text = locale.getMessage(4477)
            ._lbli13_4.Text = locale.getMessage(4478)
            ._lbli13_5.Text = locale.getMessage(4530)
            ._lbli13_6.Text = locale.getMessage(4533)
            ._lbli13_7.Text = locale.getMessage(4534)
            ._lbli13_8.Text = locale.getMessage(4535)
            ' Joins three messages with vbNewLine, so this label shows them on three separate
            ' lines.
            ._lbli13_9.Text = locale.getMessage(4536) & vbNewLine & locale.getMessage(4537) & vbNewLine & locale.getMessage(4538)
            .lbl13.Text = locale.getMessage(4479)

            'menu
            .mnuFile.Text = locale.getMessage(4600)
            ' Menu captions take 4601 to 4605 and then 4607 to 4611, with 4606 not used here.
            .mnuFileNew.Text = locale.getMessage(4601)
            .mnuFileOpen.Text = locale.getMessage(4602)
            .mnuFileSave.Text = locale.getMessage(4603)
            .mnuFileSaveAs.Text = locale.getMessage(4604)
            .mnuFileExit.Text = locale.getMessage(4605)
            .mnuHelp.Text = locale.getMessage(4607)
            .mnuHelpContent.Text = locale.getMessage(4608)
            .mnuHelpAbout.Text = locale.getMessage(4609)
            .mnuOpciones.Text = locale.getMessage(4610)
            .mnuOpcionesAvanzado.Text = locale.getMessage(4611)
        End With
    End Sub

    ''' <summary>
    ''' Fills the prompts dialog. cmd(0) and cmd(1) take the common 3003/3004 pair, and cmd(2) takes
    ''' its own 4808.
    ''' </summary>
    Private Sub frmPromptsInit(ByRef f As frmPrompts)
        With f
            .Text = locale.getMessage(4800)


            With .DataGridView1
                .Columns(0).HeaderText = locale.getMessage(4801)
                .Columns(1).HeaderText = locale.getMessage(4802)
                .Columns(2).HeaderText = locale.getMessage(4803)

            End With
            .lblArch(0).Text = locale.getMessage(4807)
            .cmd(0).Text = locale.getMessage(3003)
            .cmd(1).Text = locale.getMessage(3004)
            .cmd(2).Text = locale.getMessage(4808)
            .chkVerify.Text = locale.getMessage(4812)
        End With
    End Sub

    ''' <summary>
    ''' Public, so it can be called directly as well as through initDialog.
    ''' </summary>
    Public Sub frmAddHierarchyInit(ByRef f As frmAddHierarchy)
        With f
            'Se inicializa el Texto
            .Text = locale.getMessage(4550)
            .lbl(0).Text = locale.getMessage(4551)
            .cmd(0).Text = locale.getMessage(4552)
            .cmd(1).Text = locale.getMessage(4553)
        End With
    End Sub

    ''' <summary>
    ''' Public like the hierarchy routine. Its combos are emptied with Items.Clear before filling
    ''' rather than through removeCmb.
    ''' </summary>
    Public Sub frmAddLevelOptionInit(ByRef f As frmAddLevelOption)

        With f

            'Se incializa el titulo
            .Text = locale.getMessage(4555)

            ' The numbers are not in label order: lbl(0) shows 4557 and lbl(1) shows 4556.
            .lbl(0).Text = locale.getMessage(4557)
            .lbl(1).Text = locale.getMessage(4556)
            .lbl(2).Text = locale.getMessage(4558)
            .lbl(3).Text = locale.getMessage(4559)

            .lbl(4).Text = locale.getMessage(4565)
            .lbl(5).Text = locale.getMessage(4566)
            .lbl(6).Text = locale.getMessage(4567)
            .lbl(7).Text = locale.getMessage(4584)

            ' Clearing first means that running this routine again leaves three items in cmb(0),
            ' not six.
            With .cmb(0)
                .Items.Clear()
                .Items.Add(locale.getMessage(4560))
                .Items.Add(locale.getMessage(4561))
                .Items.Add(locale.getMessage(4562))
            End With

            .cmd(0).Text = locale.getMessage(4563)
            .cmd(1).Text = locale.getMessage(4564)
            .cmd(2).Text = locale.getMessage(4585)

            .chk(0).Text = locale.getMessage(4568)
            .chk(1).Text = locale.getMessage(4569)
            .chk(2).Text = locale.getMessage(4570)
            .chk(3).Text = locale.getMessage(4571)
            .chk(4).Text = locale.getMessage(4572)

            ' cmb(1) and cmb(2) each get five consecutive messages, 4573 to 4577 and 4578 to 4582.
            With .cmb(1)
                .Items.Clear()
                .Items.Add(locale.getMessage(4573))
                .Items.Add(locale.getMessage(4574))
                .Items.Add(locale.getMessage(4575))
                .Items.Add(locale.getMessage(4576))
                .Items.Add(locale.getMessage(4577))
            End With


            With .cmb(2)
                .Items.Clear()
                .Items.Add(locale.getMessage(4578))
                .Items.Add(locale.getMessage(4579))
                .Items.Add(locale.getMessage(4580))
                .Items.Add(locale.getMessage(4581))
                .Items.Add(locale.getMessage(4582))
            End With
        End With

    End Sub

    ''' <summary>
    ''' Public, like the other option dialogs. It sets the title, three labels, two buttons and five
    ''' check boxes.
    ''' </summary>
    Public Sub frmAddDimensionOptionInit(ByRef f As frmAddDimensionOption)

        With f

            .Text = locale.getMessage(4587)

            .lbl(0).Text = locale.getMessage(4588)
            .lbl(1).Text = locale.getMessage(4589)
            .lbl(2).Text = locale.getMessage(4590)

            ' Shares 4591 and 4592 with frmAddLevel's cmd(5) and cmd(6).
            .cmd(0).Text = locale.getMessage(4591)
            .cmd(1).Text = locale.getMessage(4592)

            .chk(0).Text = locale.getMessage(4593)
            .chk(1).Text = locale.getMessage(4594)
            .chk(2).Text = locale.getMessage(4595)
            .chk(3).Text = locale.getMessage(4596)
            .chk(4).Text = locale.getMessage(4597)

        End With
    End Sub


    ''' <summary>
    ''' Converts str_Renamed from locale ori to locale dest when it equals one of the listed message
    ''' texts under ori; any other text is returned as is. For every non-empty input the active
    ''' locale is dest on return, whatever it was before the call, so callers that go on using
    ''' getMessage get dest texts.
    ''' </summary>
    Function translate(ByRef str_Renamed As String, ByRef ori As String, ByRef dest As String) As String
        Select Case str_Renamed
            ' An empty string returns at once without touching the locale. Under VB string
            ' comparison, Nothing equals "", so a Nothing argument also takes this branch and
            ' returns "".
            Case ""
                translate = ""
                Exit Function
            Case Else
                ' The Case expressions below are evaluated after this call, so each getMessage
                ' result is the text as it reads under ori. That is what str_Renamed is compared
                ' against.
                frmLocale.LorvoRoLoc1.setLocaleId(ori)

                ' Cases are tried top to bottom, and each one costs a getMessage call until one
                ' matches. If two numbers share the same text under ori, the earlier number wins.
                ' Example: a string equal to message 3105 under ori fails against 3009 through
                ' 3104 and matches at 3105. It is then looked up as 3105 under dest. A string
                ' matching none of the 43 cases evaluates all 43 and falls to Case Else.
                Select Case str_Renamed

                    ' Each match passes the literal message number to transVar. transVar ends by
                    ' setting ori again, and the call below then sets dest.
                    Case locale.getMessage(3009) : translate = transVar(3009, ori, dest)
                    Case locale.getMessage(3010) : translate = transVar(3010, ori, dest)
                    Case locale.getMessage(3011) : translate = transVar(3011, ori, dest)
                    Case locale.getMessage(3059) : translate = transVar(3059, ori, dest)

                    Case locale.getMessage(3034) : translate = transVar(3034, ori, dest)
                    Case locale.getMessage(3035) : translate = transVar(3035, ori, dest)
                    Case locale.getMessage(3036) : translate = transVar(3036, ori, dest)
                    Case locale.getMessage(3037) : translate = transVar(3037, ori, dest)

                    Case locale.getMessage(3042) : translate = transVar(3042, ori, dest)
                    Case locale.getMessage(3043) : translate = transVar(3043, ori, dest)
                    Case locale.getMessage(3044) : translate = transVar(3044, ori, dest)
                    Case locale.getMessage(3045) : translate = transVar(3045, ori, dest)
                    Case locale.getMessage(3046) : translate = transVar(3046, ori, dest)
                    Case locale.getMessage(3047) : translate = transVar(3047, ori, dest)
                    Case locale.getMessage(3048) : translate = transVar(3048, ori, dest)
                    Case locale.getMessage(3049) : translate = transVar(3049, ori, dest)
                    Case locale.getMessage(3050) : translate = transVar(3050, ori, dest)
                    Case locale.getMessage(3051) : translate = transVar(3051, ori, dest)

                    Case locale.getMessage(3104) : translate = transVar(3104, ori, dest)
                    Case locale.getMessage(3105) : translate = transVar(3105, ori, dest)
                    Case locale.getMessage(3106) : translate = transVar(3106, ori, dest)
                    Case locale.getMessage(3107) : translate = transVar(3107, ori, dest)
                    Case locale.getMessage(3108) : translate = transVar(3108, ori, dest)
                    Case locale.getMessage(3109) : translate = transVar(3109, ori, dest)
                    Case locale.getMessage(3201) : translate = transVar(3201, ori, dest)
                    Case locale.getMessage(3202) : translate = transVar(3202, ori, dest)
                    Case locale.getMessage(3203) : translate = transVar(3203, ori, dest)
                    Case locale.getMessage(3204) : translate = transVar(3204, ori, dest)
                    Case locale.getMessage(3205) : translate = transVar(3205, ori, dest)
                    Case locale.getMessage(3206) : translate = transVar(3206, ori, dest)
                    Case locale.getMessage(3207) : translate = transVar(3207, ori, dest)
                    Case locale.getMessage(3208) : translate = transVar(3208, ori, dest)
                    Case locale.getMessage(3209) : translate = transVar(3209, ori, dest)
                    Case locale.getMessage(3210) : translate = transVar(3210, ori, dest)

                    Case locale.getMessage(3501) : translate = transVar(3501, ori, dest)
                    Case locale.getMessage(3502) : translate = transVar(3502, ori, dest)
                    Case locale.getMessage(3503) : translate = transVar(3503, ori, dest)
                    Case locale.getMessage(3504) : translate = transVar(3504, ori, dest)
                    Case locale.getMessage(3505) : translate = transVar(3505, ori, dest)
                    Case locale.getMessage(3506) : translate = transVar(3506, ori, dest)
                    Case locale.getMessage(3507) : translate = transVar(3507, ori, dest)
                    Case locale.getMessage(3508) : translate = transVar(3508, ori, dest)
                    Case locale.getMessage(3524) : translate = transVar(3524, ori, dest)
                    ' Unrecognized text, including any combo item whose number is not listed
                    ' above, is returned unchanged.
                    Case Else
                        translate = str_Renamed
                End Select
                ' Runs on both matched and unmatched paths, so the locale is left at dest rather
                ' than at the id active before the call.
                frmLocale.LorvoRoLoc1.setLocaleId(dest)
        End Select
    End Function
    ''' <summary>
    ''' Reads message msgNum as it reads under dest and returns that text. The id is set back to ori
    ''' afterwards, so that if translate were to keep evaluating getMessage calls they would still
    ''' be compared under the source locale.
    ''' </summary>
    Private Function transVar(ByRef msgNum As Int32, ByRef ori As String, ByRef dest As String) As String
        ' Must come before the lookup. Without it, the returned text would be the ori wording, the
        ' same as the input.
        frmLocale.LorvoRoLoc1.setLocaleId(dest)
        transVar = locale.getMessage(msgNum)
        ' Restores ori. translate then overrides it with dest once its Select Case ends.
        frmLocale.LorvoRoLoc1.setLocaleId(ori)
    End Function



End Module
