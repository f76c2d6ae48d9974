Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    ''' <summary>
    ''' Builds the SpO2 panic-max text box and stores it in txtSpo2PanicMax before configuring it,
    ''' then returns the same instance. The field and the return value refer to one object, so a
    ''' change made through either one affects the single rendered input.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSpo2PanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        ' The page field is assigned before any setup, so other code in this class that reads
        ' txtSpo2PanicMax gets this exact instance. If the builder runs twice, the field points at
        ' the newer control.
        txtSpo2PanicMax = control
        ' Setting TemplateControl ties the input to this page, so anything the control resolves
        ' against its template, such as relative URLs, is resolved against the page.
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtSpo2PanicMax"
        ' The browser runs this inline handler on every key press and honours its return value.
        ' When numOnly returns false, the keystroke is cancelled and no character reaches the box.
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        ' MaxLength is rendered as the maxlength attribute, which only limits typing in the
        ' browser: typing "12345" stops at "1234". A request built outside the browser can still
        ' post a longer value, so server code reading this field must not assume four characters.
        control.MaxLength = 4
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the CRT checkbox and stores it in ChkCRT. Unlike the text boxes, it gets no keypress
    ''' handler or length limit, only a shared class and a hover title.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkCRT() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkCRT = control
        control.TemplateControl = Me
        ' Here the ID is set before the type attribute, which is the reverse of the text boxes.
        ' Both steps only fill in the control before rendering, so the order does not change the
        ' output.
        control.ID = "ChkCRT"
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        ' The CRT, blood glucose, pain score and head circumference checkboxes all use the
        ' ShowHideCheckBox class, so any script or style that selects by it treats all four alike.
        ' ChkAS and ChkAG do not have this class.
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        ' The browser shows the title as a tooltip when the pointer rests on the box.
        DirectCast(control, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the CRT minimum text box. It uses the same numOnly handler, w4em class and
    ''' four-character limit as the other three CRT inputs, so all four behave the same on the
    ''' client.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCrtMinValue() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtCrtMinValue = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        ' The rendered id and name come from this ID. It must stay different from txtCrtMaxValue
        ' and the panic fields, or their posted values would collide.
        control.ID = "txtCrtMinValue"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        ' Four characters is the longest entry this box accepts, for example "1234"; a fifth
        ' keystroke is refused.
        control.MaxLength = 4
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the CRT maximum text box. It matches txtCrtMinValue in every setting except the field
    ''' and the ID, so a change to the CRT input rules has to be made in all four CRT builders.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCrtMaxValue() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtCrtMaxValue = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtCrtMaxValue"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 4
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the input held in txtCrtPanicMin, with the same numOnly handler and four-character
    ''' limit as the other CRT boxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCrtPanicMin() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtCrtPanicMin = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtCrtPanicMin"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 4
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the input held in txtCrtPanicMax, configured like the three other CRT text boxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCrtPanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtCrtPanicMax = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtCrtPanicMax"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 4
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the blood glucose checkbox and stores it in ChkBGlevel. It follows the ChkCRT
    ''' pattern: the ShowHideCheckBox class, the same tooltip, and no handler.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkBGlevel() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkBGlevel = control
        control.TemplateControl = Me
        control.ID = "ChkBGlevel"
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(control, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the blood glucose minimum text box. It still uses numOnly, but the limit is six
    ''' characters instead of the four used for CRT.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBloodGloucoseMinVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtBloodGloucoseMinVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtBloodGloucoseMinVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        ' Six characters fit an entry such as "123456", which a CRT box would cut off at "1234".
        control.MaxLength = 6
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the blood glucose maximum text box, with the same handler, class and six-character
    ''' limit as the minimum box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBloodGloucoseMaxVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtBloodGloucoseMaxVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtBloodGloucoseMaxVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 6
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the blood glucose lower panic text box, which matches the other blood glucose inputs
    ''' except for its field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBloodGloucosePanicMin() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtBloodGloucosePanicMin = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtBloodGloucosePanicMin"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 6
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the blood glucose upper panic text box. All four blood glucose inputs share the
    ''' six-character limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBloodGloucosePanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtBloodGloucosePanicMax = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtBloodGloucosePanicMax"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 6
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the pain score checkbox in ChkPainScore, using the same class and tooltip as the
    ''' other visible checkboxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkPainScore() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkPainScore = control
        control.TemplateControl = Me
        control.ID = "ChkPainScore"
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(control, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the pain score minimum text box. It switches to the numDotOnly handler and a
    ''' seven-character limit, which every remaining text box in this class also uses.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPainScoreMinVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtPainScoreMinVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtPainScoreMinVal"
        ' This handler string has no leading space, while the numOnly handlers do. Leading
        ' whitespace in an inline handler body is ignored, so both forms run the same way.
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        ' Seven characters fit an entry such as "123.456", one more than the blood glucose limit.
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the pain score maximum text box, which matches the pain score minimum except for its
    ''' field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPainScoreMaxVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtPainScoreMaxVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtPainScoreMaxVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the pain score lower panic text box, with the numDotOnly handler and seven-character
    ''' limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPainScorePanicMin() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtPainScorePanicMin = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtPainScorePanicMin"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the pain score upper panic text box, the last of the four pain score inputs, all of
    ''' which are set up identically.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPainScorePanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtPainScorePanicMax = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtPainScorePanicMax"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the head circumference checkbox in ChkHC, which is the last checkbox that gets the
    ''' ShowHideCheckBox class and tooltip.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkHC() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkHC = control
        control.TemplateControl = Me
        control.ID = "ChkHC"
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(control, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the head circumference minimum text box, configured like the pain score inputs:
    ''' numDotOnly and seven characters.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadCircumMinVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtHeadCircumMinVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtHeadCircumMinVal"
        ' The keypress handler is attached as a plain attribute, so the server never checks its
        ' result. A value posted without the browser script reaches the field unfiltered.
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the head circumference maximum text box, which differs from the minimum box only in
    ''' its field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadCircumMaxVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtHeadCircumMaxVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtHeadCircumMaxVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the head circumference lower panic text box, with the same handler, class and limit
    ''' as the other head circumference inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadCircumPanicMin() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtHeadCircumPanicMin = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtHeadCircumPanicMin"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the head circumference upper panic text box, the fourth of the identically configured
    ''' head circumference inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadCircumPanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtHeadCircumPanicMax = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtHeadCircumPanicMax"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the ChkAS checkbox. It has no class and no title, so scripts or styles that select
    ''' ShowHideCheckBox do not pick it up.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkAS() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkAS = control
        control.TemplateControl = Me
        control.ID = "ChkAS"
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        ' The inline display:none hides the box from view, but it is still rendered inside the
        ' form. Its checked state is therefore still submitted with the page, even though the user
        ' cannot click it.
        DirectCast(control, IAttributeAccessor).SetAttribute("style", "display: none;")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the Apgar score minimum text box, with the numDotOnly handler and seven-character
    ''' limit. Changing the limit for one Apgar input without the others would let min and max
    ''' accept different lengths.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtApgarSCoreMinVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtApgarSCoreMinVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtApgarSCoreMinVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        ' With seven characters, the browser stops typing after an entry such as "10.0000".
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the Apgar score maximum text box, configured the same as the minimum box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtApgarSCoreMaxVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtApgarSCoreMaxVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtApgarSCoreMaxVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the Apgar score lower panic text box, which matches the other Apgar inputs except for
    ''' its field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtApgarSCorePanicMin() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtApgarSCorePanicMin = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtApgarSCorePanicMin"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the Apgar score upper panic text box, the last of the four Apgar inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtApgarSCorePanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtApgarSCorePanicMax = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtApgarSCorePanicMax"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds ChkAG, which, like ChkAS, is hidden with an inline style and has no shared class or
    ''' tooltip.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkAG() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkAG = control
        control.TemplateControl = Me
        control.ID = "ChkAG"
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        ' Because it is hidden, the user cannot toggle this box in the page. Only script or a
        ' server-side change to Checked can set its state.
        DirectCast(control, IAttributeAccessor).SetAttribute("style", "display: none;")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the abdominal girth minimum text box, with the numDotOnly handler, w4em class and
    ''' seven-character limit shared by the girth inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbdominalGirthMinVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtAbdominalGirthMinVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtAbdominalGirthMinVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the abdominal girth maximum text box, which matches the minimum box except for its
    ''' field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbdominalGirthMaxVal() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtAbdominalGirthMaxVal = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtAbdominalGirthMaxVal"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the abdominal girth lower panic text box, configured like the other abdominal girth
    ''' inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbdominalGirthPanicMin() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtAbdominalGirthPanicMin = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtAbdominalGirthPanicMin"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds the abdominal girth upper panic text box, the last text box built in this class.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAbdominalGirthPanicMax() As HtmlInputText
        Dim result As HtmlInputText
        Dim control As HtmlInputText = New HtmlInputText()
        txtAbdominalGirthPanicMax = control
        control.TemplateControl = Me
        DirectCast(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtAbdominalGirthPanicMax"
        DirectCast(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(control, IAttributeAccessor).SetAttribute("class", "w4em")
        control.MaxLength = 7
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds SpVitalMsg as an empty span with no child content. Nothing is shown until its text or
    ''' children are set elsewhere.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSpVitalMsg() As HtmlGenericControl
        Dim result As HtmlGenericControl
        ' An HtmlGenericControl created with "span" renders as a span element carrying the ID
        ' given below.
        Dim control As HtmlGenericControl = New HtmlGenericControl("span")
        SpVitalMsg = control
        control.TemplateControl = Me
        control.ID = "SpVitalMsg"
        ' The red colour and left margin are inline, so they override any stylesheet rule for the
        ' span unless that rule is marked important.
        DirectCast(control, IAttributeAccessor).SetAttribute("style", "margin-left: 16px; color: Red;")
        result = control
        Return result
    End Function

    ''' <summary>
    ''' Builds SpSavevVitalMsg, a span coloured by an rgb value. Unlike SpVitalMsg, it is created
    ''' with child content already in place.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSpSavevVitalMsg() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim control As HtmlGenericControl = New HtmlGenericControl("span")
        SpSavevVitalMsg = control
        control.TemplateControl = Me
        control.ID = "SpSavevVitalMsg"
        ' A percentage margin is measured against the width of the containing block, so 34%
        ' becomes 340px inside a 1000px-wide container.
        DirectCast(control, IAttributeAccessor).SetAttribute("style", "margin-left: 34%; color: rgb(6, 54, 82)")
        ' The cast to IParserAccessor adds child content the same way the page parser does for
        ' markup between tags.
        Dim parser As IParserAccessor = control
        ' The literal holds only a line break and spaces, so the span renders with that whitespace
        ' as its content unless other children or text are set later.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        result = control
        Return result
    End Function
End Class
End Namespace
