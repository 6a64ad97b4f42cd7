Partial Class 系統權限預設表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In Visual Basic a method's name does not attach it to an event; only a Handles clause or an
    ''' AddHandler call does. Handlers in this file that have no Handles clause run only if they are
    ''' attached in one of those ways.
    ''' </summary>
    Private Sub CheckBox97_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The parameters match the EventHandler delegate, so AddHandler CheckBox96.CheckedChanged,
    ''' AddressOf CheckBox96_CheckedChanged compiles, and when the method runs, sender is the box
    ''' that raised the event.
    ''' </summary>
    Private Sub CheckBox96_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckedChanged is raised for every change of Checked, whether it comes from a click, the
    ''' keyboard or code assigning the property. Assigning the value the box already has raises
    ''' nothing.
    ''' </summary>
    Private Sub CheckBox95_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox94_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox93_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox92_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox91_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox90_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' EventArgs carries no data of its own, so the box's new state has to be read from the
    ''' control, not from e.
    ''' </summary>
    Private Sub CheckBox86_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox85_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox83_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox82_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox81_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox80_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox79_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox78_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox77_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox76_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox75_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox74_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox69 also has CheckBox69_CheckedChanged_1 and CheckBox69_CheckedChange further down.
    ''' If several are attached to the same event, each runs once per change, and those added with
    ''' AddHandler run in the order they were added.
    ''' </summary>
    Private Sub CheckBox69_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox68_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox67_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox66_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox65_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox64_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox63_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox62_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox61_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Because the method is Private, only code inside 系統權限預設表 can use AddressOf on it to attach
    ''' it. That includes code in any of the class's partial files.
    ''' </summary>
    Private Sub CheckBox60_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox59_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox58_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox57_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox56_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox55_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox54_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox53_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox52_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox51_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox50_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox49_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox48_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox47_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox46_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox40_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox32_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox18_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The numbering jumps back up to CheckBox103 here. The order of methods in the file has no
    ''' effect on which of them runs or when.
    ''' </summary>
    Private Sub CheckBox103_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox102_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox101_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox100_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox99_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox98_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox87_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox84_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox44_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox43_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' These CheckBox41 methods differ only by suffix (_1, none, "Change", _2) and share one
    ''' signature. Renaming any of them to match another is a duplicate-definition compile error.
    ''' The same holds for the other numbered boxes with several handlers.
    ''' </summary>
    Private Sub CheckBox41_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The body is empty, so if this method is attached, each change of CheckBox21 calls it and it
    ''' returns without altering the box or the form.
    ''' </summary>
    Private Sub CheckBox21_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' sender is typed as Object, so reading the box's Checked through it needs a cast such as
    ''' DirectCast(sender, CheckBox). That cast throws InvalidCastException if the event of a
    ''' control that is not a CheckBox is attached here.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox24_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox23_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox71_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox70_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox68_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox67_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox66_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox65_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox64_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox63_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox62_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox61_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox60_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox86_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox85_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox71_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox70_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox69_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox97_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox96_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox95_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox94_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox93_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox92_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox91_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox41_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox83_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox82_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox81_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox80_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox90_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox43_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox44_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox79_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox78_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox77_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox76_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox87_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox74_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox75_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox84_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox11 through CheckBox14 appear in this file only in this _1 form, one method each.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox12_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox13_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox14_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox15_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox16_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox17_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox18_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox20 and CheckBox25 through CheckBox28 likewise have a single method each in this
    ''' file, under the _1 name.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox25_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox26_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox27_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox28_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox103_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox102_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox101_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox100_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox99_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox98_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox24_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox23_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is bound to CheckBox30.Click, not CheckedChanged. It runs
    ''' when the user clicks the box or presses Space on it. It does not run when code assigns
    ''' Checked, so filling the boxes in code never reaches it. With AutoCheck on, Checked has
    ''' already flipped when Click is raised. Every Handles ...Click method down to CheckBox72 below
    ''' behaves the same way.
    ''' </summary>
    Private Sub CheckBox30_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox30.Click

    End Sub

    ''' <summary>
    ''' A Handles clause compiles only when CheckBox29 is a field of this class declared WithEvents.
    ''' The binding is made when that field is assigned, so if the field is set to another control,
    ''' the handler follows it to that control.
    ''' </summary>
    Private Sub CheckBox29_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox29.Click

    End Sub

    ''' <summary>
    ''' For one mouse click on CheckBox33 with AutoCheck on, the box toggles its state first, so any
    ''' attached CheckedChanged method runs before this Click method.
    ''' </summary>
    Private Sub CheckBox33_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox33.Click

    End Sub

    ''' <summary>
    ''' With ThreeState on, each click cycles CheckState through Unchecked, Checked and
    ''' Indeterminate. Checked is True for both Checked and Indeterminate, so Checked alone does not
    ''' tell which state the box is in when this runs.
    ''' </summary>
    Private Sub CheckBox34_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox34.Click

    End Sub

    ''' <summary>
    ''' If AutoCheck is off, Click is still raised, but Checked and CheckState still hold their old
    ''' values when this method runs.
    ''' </summary>
    Private Sub CheckBox35_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox35.Click

    End Sub

    ''' <summary>
    ''' A Handles clause may list several events separated by commas, as in Handles
    ''' CheckBox36.Click, CheckBox37.Click. Each clause in this run names exactly one box, so a
    ''' click on a box reaches only its own method.
    ''' </summary>
    Private Sub CheckBox36_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox36.Click

    End Sub

    Private Sub CheckBox37_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox37.Click

    End Sub

    Private Sub CheckBox38_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox38.Click

    End Sub

    Private Sub CheckBox39_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox39.Click

    End Sub

    ''' <summary>
    ''' CheckBox73 sits between the CheckBox39 and CheckBox57 groups but binds the same way, through
    ''' its own Click only.
    ''' </summary>
    Private Sub CheckBox73_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox73.Click

    End Sub

    ''' <summary>
    ''' The CheckBox57 to CheckBox50 Click handlers share names with methods near the top of the
    ''' file that differ only in suffix. Only the methods carrying a Handles clause are attached by
    ''' this file.
    ''' </summary>
    Private Sub CheckBox57_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox57.Click

    End Sub

    Private Sub CheckBox56_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox56.Click

    End Sub

    Private Sub CheckBox55_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox55.Click

    End Sub

    Private Sub CheckBox54_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox54.Click

    End Sub

    ''' <summary>
    ''' While CheckBox53 has Enabled set to False, user clicks are not delivered to it, so this
    ''' method is not reached.
    ''' </summary>
    Private Sub CheckBox53_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox53.Click

    End Sub

    Private Sub CheckBox52_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox52.Click

    End Sub

    Private Sub CheckBox51_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox51.Click

    End Sub

    Private Sub CheckBox50_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox50.Click

    End Sub

    ''' <summary>
    ''' CheckBox40 likewise has a second, unbound handler earlier in the file. Only this Click-bound
    ''' one is attached by Handles.
    ''' </summary>
    Private Sub CheckBox40_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox40.Click

    End Sub

    ''' <summary>
    ''' CheckBox32 also has a handler at the top of the file without a Handles clause. Only this one
    ''' is bound, and it is bound to Click.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox32.Click

    End Sub

    ''' <summary>
    ''' CheckBox31, CheckBox42 and CheckBox72 each have only this one Click-bound method in the
    ''' file.
    ''' </summary>
    Private Sub CheckBox31_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox31.Click

    End Sub

    Private Sub CheckBox42_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox42.Click

    End Sub

    Private Sub CheckBox72_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox72.Click

    End Sub

    ''' <summary>
    ''' Unlike the Click-bound run just above, CheckBox46 through CheckBox49 get a second method
    ''' here with no Handles clause. Their unsuffixed methods sit near the top of the file.
    ''' </summary>
    Private Sub CheckBox46_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox47_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox48_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox49_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox21_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox19_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox10_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox4_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox3_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox2_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox58 and CheckBox59 follow the same pattern: an unsuffixed method near the top and
    ''' this _1 method, neither with a Handles clause.
    ''' </summary>
    Private Sub CheckBox58_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox59_CheckedChanged_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox60 now has three methods in the file, ending CheckedChanged, CheckedChanged_1 and
    ''' CheckedChange. All three share the EventHandler signature, so any of them could be attached
    ''' to either CheckedChanged or Click.
    ''' </summary>
    Private Sub CheckBox60_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox61_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox62_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox63_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox64_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox65_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox66_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox67_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox68_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox69_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox70_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox71_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox85_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox86_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox41_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox91_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox92_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox93_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox94_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox95_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox96_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox97_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' An underscore written directly after a name, with no space before it, is part of the
    ''' identifier and not a line continuation. So CheckBox80_CheckedChanged_ is a name separate
    ''' from CheckBox80_CheckedChanged.
    ''' </summary>
    Private Sub CheckBox80_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox81_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox82 and CheckBox83 take the CheckedChange ending here, while CheckBox80 and
    ''' CheckBox81 just above take the trailing underscore. Each is simply another distinct
    ''' identifier.
    ''' </summary>
    Private Sub CheckBox82_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox83_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox44_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox43_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox90_CheckedChange(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox76_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox77_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox78_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox79_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox84_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox75_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox74_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox87_CheckedChanged_(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' TabPage.Click is raised only for clicks on the page's own empty area. Clicks on its
    ''' checkboxes and labels go to those controls, and choosing the tab header raises TabControl
    ''' events instead.
    ''' </summary>
    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' With this _2 method, CheckBox97 has four same-signature methods in the file: CheckedChanged,
    ''' CheckedChanged_1, CheckedChange and CheckedChanged_2.
    ''' </summary>
    Private Sub CheckBox97_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox87_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' A Label cannot take focus, so its Click comes only from the mouse, never from the keyboard.
    ''' </summary>
    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox90 likewise ends up with four methods here: CheckedChanged, CheckedChanged_1,
    ''' CheckedChange and this CheckedChanged_2.
    ''' </summary>
    Private Sub CheckBox90_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox80_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' When a Label has UseMnemonic on and an ampersand in its text, pressing the mnemonic key
    ''' moves focus to the next control in tab order and does not raise the label's Click.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox78_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox88 and CheckBox45 each appear only once in this file, with one method and no Handles
    ''' clause.
    ''' </summary>
    Private Sub CheckBox88_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox45_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox75_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox95_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox76_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox96_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBox43 also has four methods in the file: CheckedChanged, CheckedChanged_1,
    ''' CheckedChanged_ with the trailing underscore, and this one.
    ''' </summary>
    Private Sub CheckBox43_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox93_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox83_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox74_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox44_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox94_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox84_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' This _2 method is the fourth CheckBox41 method, alongside CheckedChanged_1, CheckedChanged
    ''' and CheckedChange.
    ''' </summary>
    Private Sub CheckBox41_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox91_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox81_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox92_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox82_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox79_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Members of a partial class may be declared in any of its files, so a handler added here or
    ''' in another part of 系統權限預設表 compiles into the same class and shares its fields.
    ''' </summary>
    Private Sub CheckBox77_CheckedChanged_2(sender As Object, e As EventArgs)

    End Sub
End Class
