Option Strict On
Option Explicit On

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    ''' <summary>
    ''' Builds the server controls of a page's option panel, with one builder function per control.
    ''' Each control builder creates a check box, text input or drop-down list, stores it in the
    ''' page field of the same name, sets the page as its TemplateControl, gives it an ID and markup
    ''' attributes, and returns that same instance. Check boxes and text inputs get their markup
    ''' attributes through IAttributeAccessor.SetAttribute, which stores each pair the way an
    ''' attribute written in markup would be stored. Each drop-down list first applies the page's
    ''' style sheet skin, then gets its ID, and then calls a companion Sub that fills its Items from
    ''' separate ListItem builders in a fixed order. The only state these builders share is the set
    ''' of page fields they assign.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkAutoRefresh() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        ' result only carries the return value; it is given ctrl just before the Return, so the
        ' caller and the chkAutoRefresh field always receive the same object.
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        ' The field is assigned before any property is set, so from here on the page field and
        ' ctrl are one instance and every setting below is also visible through chkAutoRefresh.
        Me.chkAutoRefresh = ctrl
        ' Setting TemplateControl to Me records this page as the template that contains the
        ' control while it does not yet have a parent.
        ctrl.TemplateControl = Me
        ' The rendered id and name, and so the key under which the checked state posts back, are
        ' built from this ID; any script or FindControl lookup using "chkAutoRefresh" depends on
        ' it staying unchanged.
        ctrl.ID = "chkAutoRefresh"
        ' SetAttribute puts the pair into the control's Attributes collection as if it had been
        ' written in markup; "checkbox" matches the input type HtmlInputCheckBox already
        ' represents.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkBeingSeenOpt with the same steps as the auto-refresh builder; across all the check
    ''' box builders, only the field, the ID, an optional style attribute and the relative order of
    ''' ID and type differ.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkBeingSeenOpt() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkBeingSeenOpt = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkBeingSeenOpt"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds ChkTokenOrdr, whose field and ID start with a capital letter; client-side lookups by
    ''' id are case-sensitive, so script must use exactly "ChkTokenOrdr".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlChkTokenOrdr() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.ChkTokenOrdr = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkTokenOrdr"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkConsultType; Checked is never assigned here, so a newly built box starts unchecked
    ''' until post-back data or later page code sets it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkConsultType() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkConsultType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkConsultType"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds ChkEnableExtHospital; like the other check box builders it sets no value attribute,
    ''' so the browser submits its default value only when the box is ticked and sends nothing for
    ''' an unticked box.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlChkEnableExtHospital() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.ChkEnableExtHospital = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkEnableExtHospital"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkDispToken with the plain check box steps and no style attribute.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkDispToken() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkDispToken = ctrl
        ctrl.TemplateControl = Me
        ' This ID, "chkdispPtno" and "chkdispptname" all live in the same naming container, so
        ' each must stay unique there; only their suffixes and letter case tell them apart.
        ctrl.ID = "chkDispToken"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkdispPtno; it gets no inline style, unlike chkdispptname just below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkdispPtno() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkdispPtno = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkdispPtno"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkdispptname, the only one of the three display check boxes that gets an inline
    ''' style.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkdispptname() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkdispptname = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkdispptname"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        ' A second SetAttribute call adds a 5px left margin; both attributes end up on the same
        ' rendered input element.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 5px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' First item of the mode list: Value "Y", shown as "TV Display" and pre-selected, so a newly
    ''' built list submits "Y" unless the user picks another entry.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As Global.System.Web.UI.WebControls.ListItem
        Dim result As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        item.Value = "Y"
        ' A DropDownList permits only one selected item, so if the other item for this list were
        ' also marked Selected, rendering would fail with an error.
        item.Selected = True
        item.Text = "TV Display"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Second mode item: Value "N", shown as "Token Device", not selected.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As Global.System.Web.UI.WebControls.ListItem
        Dim result As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        ' Example: picking "Token Device" posts back "N"; SelectedValue then reads "N" and
        ' SelectedItem.Text reads "Token Device".
        item.Value = "N"
        item.Text = "Token Device"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Fills the mode list's collection: the "Y" item goes in first and the "N" item second, so
    ''' they sit at indexes 0 and 1 and are shown in that order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control19()
        ' Add appends, so the order of these calls fixes display order; swapping them would list
        ' "Token Device" first while "TV Display" stayed selected.
        __ctrl.Add(firstItem)
        Dim secondItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control20()
        __ctrl.Add(secondItem)
    End Sub

    ''' <summary>
    ''' Builds ddlModeOFCall in a fixed order: create, store in the field, attach to the page, apply
    ''' the skin, set the ID, then fill the items.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlModeOFCall() As Global.System.Web.UI.WebControls.DropDownList
        Dim result As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList = New Global.System.Web.UI.WebControls.DropDownList()
        Me.ddlModeOFCall = ctrl
        ctrl.TemplateControl = Me
        ' The skin is applied before the ID and items are set, so any property assigned afterwards
        ' overrides what the page's style sheet theme supplies; moving this call later would let
        ' the skin overwrite explicit settings.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlModeOFCall"
        ' The fill Sub receives ctrl.Items itself, so the items are added to this list's own
        ' collection.
        Me.__BuildControl__control18(ctrl.Items)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds ChkApptimePatlist; besides the type, it gets an inline vertical-align: middle style.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlChkApptimePatlist() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.ChkApptimePatlist = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkApptimePatlist"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "vertical-align: middle;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' First time-type item: Value "Y", text "Approaximate Time", pre-selected.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As Global.System.Web.UI.WebControls.ListItem
        Dim result As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        item.Value = "Y"
        ' This flag makes "Y" the SelectedValue of ddlAppTimeType before any post-back.
        item.Selected = True
        item.Text = "Approaximate Time"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' The second time-type item uses "A" rather than "N", so code reading this list must test for
    ''' "Y" and "A" and not a Y/N pair.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As Global.System.Web.UI.WebControls.ListItem
        Dim result As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        item.Value = "A"
        item.Text = "Booking Time"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Fills ddlAppTimeType with the "Y" item at index 0 and the "A" item at index 1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control22()
        __ctrl.Add(firstItem)
        Dim secondItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control23()
        __ctrl.Add(secondItem)
    End Sub

    ''' <summary>
    ''' Builds ddlAppTimeType in the same order as ddlModeOFCall: skin first, then ID, then items,
    ''' so explicit settings win over the skin.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlAppTimeType() As Global.System.Web.UI.WebControls.DropDownList
        Dim result As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList = New Global.System.Web.UI.WebControls.DropDownList()
        Me.ddlAppTimeType = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlAppTimeType"
        ' Example: once this returns, Items.Count is 2, SelectedIndex is 0 and SelectedValue is
        ' "Y".
        Me.__BuildControl__control21(ctrl.Items)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkDefaultSelectAllNS; each call creates a new instance and reassigns the field, so
    ''' calling a builder twice leaves the field pointing only at the second control.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkDefaultSelectAllNS() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkDefaultSelectAllNS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDefaultSelectAllNS"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkHideVerbalAndDrugStatus with only the type attribute; neither Checked nor Disabled
    ''' is set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkHideVerbalAndDrugStatus() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkHideVerbalAndDrugStatus = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHideVerbalAndDrugStatus"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkDefaultRefTransPatient with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkDefaultRefTransPatient() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkDefaultRefTransPatient = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDefaultRefTransPatient"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the days box for edited consult data: four characters at most, 20px wide, with a
    ''' keypress filter.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtConsultDataEditedDays() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtConsultDataEditedDays = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtConsultDataEditedDays"
        ' MaxLength renders as the maxlength attribute, which the browser applies while the user
        ' types; for example, "9999" fits and a fifth character is refused. It does not limit the
        ' Value read on the server.
        ctrl.MaxLength = 4
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' Returning the handler's result lets a false return cancel the keystroke; numDotOnly is a
        ' client script function the rendered page must define, or each keypress raises a script
        ' error.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the hours box with the same width and keypress filter as the days box but a shorter
    ''' length limit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtConsultDataEditedHours() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtConsultDataEditedHours = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtConsultDataEditedHours"
        ' Three characters here against four for the days box; for example, "999" fits and "1000"
        ' does not.
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds txtDataAccessDays with the same width, length limit and key filter as the consult
    ''' days box; only the order of the statements differs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtDataAccessDays() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        Me.txtDataAccessDays = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtDataAccessDays"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' MaxLength is set after the attributes here; none of the statements in between read it,
        ' so the resulting control is the same.
        ctrl.MaxLength = 4
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Placeholder item with an empty Value and the text "--Select--".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As Global.System.Web.UI.WebControls.ListItem
        Dim result As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        ' With the empty Value, SelectedValue reads "" while the placeholder is chosen, so an
        ' empty string is how code reading the list can tell that nothing was picked.
        item.Value = ""
        item.Text = "--Select--"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Puts the placeholder into DdlDefOPPharmacy's items; it is the only item this Sub adds, so
    ''' the list starts with Count 1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control25()
        ' Items appended later with Items.Add go after it, so the placeholder stays at index 0.
        __ctrl.Add(firstItem)
    End Sub

    ''' <summary>
    ''' Builds DdlDefOPPharmacy; no item is marked Selected, and a DropDownList with no selection
    ''' renders its first item, the placeholder, as selected.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDdlDefOPPharmacy() As Global.System.Web.UI.WebControls.DropDownList
        Dim result As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList = New Global.System.Web.UI.WebControls.DropDownList()
        Me.DdlDefOPPharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DdlDefOPPharmacy"
        Me.__BuildControl__control24(ctrl.Items)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Placeholder for the ER list, equal in value and text to the OP one but a separate instance;
    ''' if one ListItem object were added to both collections, a change to it would show in both
    ''' lists.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As Global.System.Web.UI.WebControls.ListItem
        Dim result As Global.System.Web.UI.WebControls.ListItem
        Dim item As Global.System.Web.UI.WebControls.ListItem = New Global.System.Web.UI.WebControls.ListItem()
        item.Value = ""
        item.Text = "--Select--"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Fills DdlDefERPharmacy with its placeholder only, leaving it at index 0.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)
        Dim firstItem As Global.System.Web.UI.WebControls.ListItem = Me.__BuildControl__control27()
        __ctrl.Add(firstItem)
    End Sub

    ''' <summary>
    ''' Builds DdlDefERPharmacy in the same way as the OP pharmacy list; the two differ only in
    ''' field, ID and the fill Sub they call.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDdlDefERPharmacy() As Global.System.Web.UI.WebControls.DropDownList
        Dim result As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList = New Global.System.Web.UI.WebControls.DropDownList()
        Me.DdlDefERPharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DdlDefERPharmacy"
        Me.__BuildControl__control26(ctrl.Items)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkRegLang with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkRegLang() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkRegLang = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkRegLang"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds ChkdisablePharmreqSel; its capital first letter is part of the ID, so client-side
    ''' lookups must match it exactly.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlChkdisablePharmreqSel() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.ChkdisablePharmreqSel = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkdisablePharmreqSel"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkExternalMedicine with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkExternalMedicine() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkExternalMedicine = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkExternalMedicine"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkmandatorysettings; its ID is all lower case, and a lookup must match that exactly.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkmandatorysettings() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkmandatorysettings = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkmandatorysettings"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkUOM; this builder and the three after it set the type attribute before the ID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkUOM() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkUOM = ctrl
        ctrl.TemplateControl = Me
        ' SetAttribute reads nothing from the ID, so setting the type first yields the same
        ' control as the builders that set the ID first.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkUOM"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkRoute with the type attribute set before the ID, as in chkUOM.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkRoute() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkRoute = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkRoute"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkPeriod in the same type-before-ID order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkPeriod() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkPeriod = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPeriod"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkRemark in the same type-before-ID order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkRemark() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkRemark = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkRemark"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkPrescHospHeader, the first of a pair with chkPrescDrHeader; each is a separate
    ''' control with its own posted state.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkPrescHospHeader() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkPrescHospHeader = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrescHospHeader"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkPrescDrHeader with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkPrescDrHeader() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkPrescDrHeader = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrescDrHeader"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkStopConsult; a new instance starts unchecked until post-back data or page code
    ''' sets Checked.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkStopConsult() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkStopConsult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkStopConsult"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkLoadHistory with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkLoadHistory() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkLoadHistory = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkLoadHistory"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkManageFaverComplainExam; here too the type is set before the ID, with the same
    ''' result.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkManageFaverComplainExam() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkManageFaverComplainExam = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkManageFaverComplainExam"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkmlcmark; its all-lower-case ID is what lookups must use.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkmlcmark() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkmlcmark = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkmlcmark"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkshowLabResultsinRP with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkshowLabResultsinRP() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkshowLabResultsinRP = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkshowLabResultsinRP"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkSummaryHospHeader, the first of a pair with chkSummaryDrHeader built just below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkSummaryHospHeader() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkSummaryHospHeader = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkSummaryHospHeader"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkSummaryDrHeader; its ID differs from chkSummaryHospHeader's, so the two post back
    ''' separately.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkSummaryDrHeader() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkSummaryDrHeader = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkSummaryDrHeader"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkShowSummaryinTS, the first of four check boxes whose IDs end in "inTS"; each needs
    ''' a distinct ID within the naming container.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkShowSummaryinTS() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkShowSummaryinTS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowSummaryinTS"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkShowHistoryinTS with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkShowHistoryinTS() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkShowHistoryinTS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowHistoryinTS"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkShowIpNotesinTS with the plain check box steps.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkShowIpNotesinTS() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkShowIpNotesinTS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowIpNotesinTS"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkShowDSinTS, the last of the "inTS" group.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkShowDSinTS() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkShowDSinTS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowDSinTS"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds chkshowvitalsinRP, which ends in "inRP" like chkshowLabResultsinRP.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlchkshowvitalsinRP() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.chkshowvitalsinRP = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkshowvitalsinRP"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds ChkRefAutoVisit; like every check box builder here, it returns the instance it just
    ''' stored in its page field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlChkRefAutoVisit() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
        Me.ChkRefAutoVisit = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkRefAutoVisit"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

End Class
End Namespace
