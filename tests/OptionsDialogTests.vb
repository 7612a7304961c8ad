Imports ZenveTro
Imports ZenveTro.SharedParams

Public Class OptionsDialogTests
    <Fact>
    Public Sub Compare_without_the_current_model_asks_for_it_and_stays_open()
        Fresh()
        Dim f As New frmOpenDocs, stayedOpen As Boolean
        ' The handler takes only this dialog and posts the click so it runs inside ShowDialog's
        ' message loop; the warning that Button3 raises is left to the Answerer, which records its
        ' text.
        Using a As New Answerer(Function(x) x Is f AndAlso Answerer.Post(f, Sub()
                                                                               f.Button3.PerformClick()
                                                                               stayedOpen = f.Visible
                                                                               f.Close()
                                                                           End Sub))
            f.ShowDialog()
            Assert.Equal({"Please specify the current revision of the model to analyze."}, a.Messages)
        End Using
        Assert.True(stayedOpen)
        ' With the current model missing, the dialog neither closes nor sets GoOn.
        Assert.False(GoOn)
    End Sub

    <Fact>
    Public Sub Compare_hands_the_checked_categories_and_paths_on()
        Fresh()
        Dim d = NewFolder()
        Dim f As New frmOpenDocs
        f.basetxtCurMod.Text = IO.Path.Combine(d, "Current.rvt")
        f.basetxtPrevMod.Text = IO.Path.Combine(d, "Previous.rvt")
        f.basetxtTemplate.Text = IO.Path.Combine(d, "Template.rte")
        ' Structural column and pipe length boxes are checked, walls through their name box; the
        ' 0.25 pipe tolerance is passed on as text.
        f.cbColStruct.Checked = True : f.cbColName.Checked = True
        f.cbmPipeLength.Checked = True : f.txtmPipeLength.Text = "0.25" : f.cbWallName.Checked = True
        f.Show()
        ' The save dialog is cancelled once; the walls are then cleared and Compare clicked again.
        Using New Answerer() With {.Answer = "Cancel"}
            f.Button3.PerformClick()
        End Using
        ' After the cancelled save, clearing the only wall box must leave CheckWalls false on the
        ' second run.
        f.cbWallName.Checked = False
        Using New Answerer()
            f.Button3.PerformClick()
        End Using
        ' The project name carries today's date without zero padding and sits in the same folder
        ' d.
        Dim project = IO.Path.Combine(d, "Comparison Project " & Date.Now.Year & "-" & Date.Now.Month & "-" & Date.Now.Day)
        Assert.True(GoOn)
        Assert.Equal({True, False, True, False}, {CheckColumns, CheckAColumns, CheckPipes, CheckWalls})
        Assert.Equal(2, PageCounter)
        ' The template path goes to the settings rather than to SharedParams.
        Assert.Equal({f.basetxtCurMod.Text, f.basetxtPrevMod.Text, project & ".rvt", project & ".xlsx", "0.25", f.basetxtTemplate.Text},
                     {compFile1, compFile2, SaveAsPath, XLSPath, txtmPipeLength, ZenveTro.My.Settings.TemplateFile})
    End Sub

    <Fact>
    Public Sub Check_all_and_clear_all_act_on_the_page_shown()
        Dim f As New frmOpenDocs
        f.Show()
        ' Page 104 of the inner tab control is the one shown, so page 102 must stay untouched.
        f.TabControl1.SelectedTab = f.TabPage12
        f.TabControl2.SelectedTab = f.TabPage104
        f.Button5.PerformClick()
        ' Distinct checked states of a page's boxes: {True} only when every box is checked.
        Dim boxes = Function(page As TabPage) page.Controls.OfType(Of CheckBox)().Select(Function(c) c.Checked).Distinct().ToArray()
        Assert.Equal({True}, boxes(f.TabPage104))
        Assert.Equal({False}, boxes(f.TabPage102))
        f.Button6.PerformClick()
        Assert.Equal({False}, boxes(f.TabPage104))
        f.Close()
    End Sub
End Class
