<%@ Page MaintainScrollPositionOnPostback="true" Language="VB" MasterPageFile="~/Site_Config.Master" AutoEventWireup="false" CodeFile="settings.aspx.vb" Inherits="EMR_Default" EnableEventValidation="false" EnableViewStateMac="true"
    ValidateRequest="false"%>

<asp:Content ID="Content1" ContentPlaceHolderID="Head" runat="Server">
</asp:Content>
<asp:Content ID="Content2" ContentPlaceHolderID="ContentPlaceHolder" runat="Server">

    <!-- validation Notification Div -->
    <div class="NotifyMsg" style="display: none">
        <ul class="validUlCls">
            <li>Select atleast one person type and event</li>
        </ul>
    </div>
    <div class="NotifyMsg" style="display: none">
        <ul id="General_ValidationDisplay" class="validUlCls">
        </ul>
    </div>
    <!-- Confirmation Div -->
    <div id="ConfirmationCtrl" class="ConfirmCls" style="display:none;">
        <span class="ConfirmMsg"></span>
    </div>

    <form id="frmEMRSettings" method="post" runat="server">
        <div class="centerContent">
            <div class="leftPadding">
                <div class="sendToEMR">
                    <div class="headingsettingsDiv">
                                <div class="headingsettings">
                                    <asp:Button ID="btnSaveGeneral" runat="server" class="btn-mediumBtn" Text="Save" ValidationGroup="save" />
                                </div>
                            </div>
                    <div>

                         <div>
                            <span class="sendToEMRLable">EMR Save Message</span>
                            <asp:TextBox class="w99Per" ID="Txt_EMRSaveMessage" TextMode="MultiLine" runat="server"
                                placeholder="Maximum 250 characters" oncopy="return false" onpaste="return false"
                                oncut="return false" autocomplete="off" Height="70px" Width="546px"></asp:TextBox>
                        </div>
                         <div>
                            <span>Stop listen the Alarm</span>
                            <asp:CheckBox ID="chk_EnableSwitchAlarmSound" onClick="ToggleMedID(this)" runat="server"
                                Text="Dont Stop at " TextAlign="Left" />
                            <asp:TextBox class="w99Per" ID="txt_StopListenAlarm" runat="server"
                                placeholder="Minutes" autocomplete="off" Height="20px" Width="35px"
                                onkeypress="return numOnly(event);"></asp:TextBox>
                            <span>After Switch the Alarm</span>
                        </div>

                          <div>
                            <span class="sendToEMRLable">ShowPreferredFacility</span>
                             <asp:CheckBox ID="chkShowPreferredFacility" onClick="checkUncheckShowPreferredFacility(this)" runat="server" TextAlign="Left" />
                             <asp:CheckBox ID = "chkProviderTypeFacility" Text = "Provider Type Search" runat= "server" TextAlign= "Left" />
                        </div>

                          <div>
                           <span class="sendToEMRLable">Chart Start Date</span>
                            <asp:TextBox class="w99Per" ID="Txt_ChartStartDate" runat="server"
                               
                                autocomplete="off" Height="25px" Width="100px"></asp:TextBox>
                            <asp:RadioButton ID="rbtnToday" runat="server" AutoPostBack="false" GroupName="Date" Text="Today"
                                Checked="false" />
                        </div>
                        <div>
                           <span class="sendToEMRLable">Flow Sheet initial View Date</span>
                            <asp:RadioButton ID="rbtnCurrentPerio" runat="server" AutoPostBack="false" GroupName="RowsCount"
                                Text="Current Period" Checked="false" />
                          <asp:RadioButton ID="rbtnLastDose" runat="server" AutoPostBack="false" GroupName="RowsCount" Text="Last Dose"
                                Checked="false"  />
                        </div>
                         <div>
                            <span>Max Name Length to be displayed on Name Panel</span>
                            <asp:TextBox class="w99Per" ID="Txt_SeatName" runat="server"
                                placeholder="eg.2"  autocomplete="off"
                                Height="20px" Width="35px" onkeypress="return numOnly(event);"></asp:TextBox>
                        </div>
                        <div>
                           <span class="sendToEMRLable">Back Date</span>
                            <asp:DropDownList ID="ddl_Backdate" runat="server" Font-Size="Small" Width="147px">
                                <asp:ListItem Text="None" Value="0" Selected="True"></asp:ListItem>
                                <asp:ListItem Text="Last One Day" Value="1"></asp:ListItem>
                                <asp:ListItem Text="Last Two Days" Value="2"></asp:ListItem>
                                <asp:ListItem Text="Last Three Days" Value="3"></asp:ListItem>
                                <asp:ListItem Text="Last Four Days" Value="4"></asp:ListItem>
                                <asp:ListItem Text="Last Five Days" Value="5"></asp:ListItem>
                                <asp:ListItem Text="Last Six Days" Value="6"></asp:ListItem>
                                <asp:ListItem Text="Last Seven Days" Value="7"></asp:ListItem>
                                <asp:ListItem Text="Last Fourteen Days" Value="14"></asp:ListItem>
                            </asp:DropDownList>
                        </div>
                        <div>
                            <span class="sendToEMRLable">Number Of Flowsheet Rows</span>
                            <asp:RadioButton ID="rbtnRowsCountTwo" runat="server" AutoPostBack="false" GroupName="RowsCount"
                                Text="2" Checked="false" />
                            <asp:RadioButton ID="rbtnRowsCountFour" runat="server" AutoPostBack="false" GroupName="RowsCount"
                                Text="4" Checked="false"  />
                        </div>
                        <div>
                            <asp:CheckBoxList runat="server" ID="chkEmrEditSaxParameters" CssClass="WrpCht" Style="height: 65%;
                                margin: 0;">
                            </asp:CheckBoxList>
                        </div>
                        <div>
                            <span class="sendToEMRLable">Show Vitals Thumbnails</span>
                            <asp:CheckBox class="nspr" ID="ChkVTNShowVTNs" runat="server" TabIndex="1" ToolTip="If checked,
                show VTN's on the client to to access the EMR form" />
                        </div>
                        <div>
                            <span class="sendToEMRLable">Show Clock-out button</span>
                            <asp:CheckBox class="nspr" ID="ChkClockOutButton" runat="server" TabIndex="1" ToolTip="If checked,
                show clock-out buttion next to the send to emr button at the top of the screen" />
                        </div>
                        <div>
                            <span class="sendToEMRLable">Clock-out button Text</span>
                            <asp:TextBox class="w99Per" ID="ClockOutTxt" runat="server" placeholder="Maximum 20 characters"
                                oncopy="return false" onpaste="return false" oncut="return false" autocomplete="off">
                            </asp:TextBox>
                        </div>
                        <div>
                            <span class="sendToEMRLable" style="margin-bottom: 8%!important;">E-Signature Statement
                                Text</span>
                            <asp:TextBox class="w99Per" ID="ClockoutTextTxt" runat="server" placeholder="Maximum 100 characters"
                                oncopy="return false" onpaste="return false" oncut="return false" autocomplete="off"
                                TextMode="MultiLine" Height="70px" Width="546px"></asp:TextBox>
                        </div>
                       <div>
                            <span class="sendToEMRLable" style="margin-bottom: 8%!important;">Start Client Session as</span>
                             <asp:RadioButtonList ID="rdbStartSessionAs" ValidationGroup="rdbStartSessionAs_ValidationGroup" runat="server" RepeatDirection="Horizontal" Font-Bold="true" >
                                    <asp:ListItem Text="Employee" Value="E" Selected="True"></asp:ListItem>
                                    <asp:ListItem Text="Patient" Value="P" ></asp:ListItem>
                                </asp:RadioButtonList>
                        </div>
                        <div>
                            <span class="sendToEMRLable" style="margin-bottom: 8%!important;">Show Width</span>
                            <asp:TextBox class="w5em" type="number" id="txtEmrSaxShowwidth" runat="server" placeholder="Minimum 
                                0 and Max 999" autocomplete="off" maxlength="3" onKeyDown="if(this.value.length==3 && event.keyCode != 8) return false;"></asp:TextBox>
                            (In Percentage)
                        </div>
                        <div>
                        <!--Rules Starts for Fireing specific rule with Global Date-->
                        <br />
                            <br />
                            <div>
                                <span class="sendToEMRLable">Rule Name </span>
                                <asp:DropDownList ID="ddl_RuleNameGen" AppendDataBoundItems="true" name="ddlactiveGen" 
                                    runat="server" Font-Size="Small" Width="520px">
                                    <asp:ListItem Text="--Select--" Value=""></asp:ListItem>
                                </asp:DropDownList>
                            </div>
                            <br />
                            <div>
                                <div class="dateTemplate" style=" word-wrap: break-word;">
                                    <p class="tagParagraph">
                                        Rule Fire condition</p>
                                    <a href="javascript:void(0);" class="toggleLnk" onclick="fnShowHideElement();">Show
                                        Info</a>
                                </div>
                                <asp:TextBox ID="txtcontent_Rule_Gen" runat="server" Height="75px" TextMode="MultiLine"
                                    Width="80%" placeholder="Copy the tags and paste it in the below text box and click Test"
                                    ValidationGroup="2" oncopy="return true" onpaste="return true" oncut="return true"
                                    Font-Size="12px" /><br />
                                <asp:CheckBox runat="server" ID="ChkIsEnable_Gen" AutoPostBack="false" Text="Enable"
                                    ValidationGroup="1"  CausesValidation="true" />
                                <asp:Label runat="server" ID="ChkIsEnable_GenLb" Text="Disable" ValidationGroup="1" CssClass="notApplicableLabel"
                                    ForeColor="Black" />
                            </div>
                            <div>
                                <span class="sendToEMRLable">Fire as</span>
                                <asp:DropDownList ID="ddlFireText_Gen" runat="server" Font-Size="Small" Width="520px">
                                    <asp:ListItem Text="--Select--" Value=""></asp:ListItem>
                                    <asp:ListItem Text="Within Range" Value="R"></asp:ListItem>
                                    <asp:ListItem Text="Exact Value" Value="V"></asp:ListItem>
                                </asp:DropDownList>
                            </div>
                            <div>
                            <span class="sendToEMRLable" style="margin-bottom: 8%!important;">Fire Value</span>
                            <asp:TextBox class="w5em" type="number" id="txtFireValue_Gen" runat="server" placeholder="Minimum 
                                1 and Max 1000" autocomplete="off" maxlength="4" onkeypress=" return numOnly(event);"></asp:TextBox><label SkinID="Right" id="lblfireValue_Minutes_Gen"
                                    visible="true" runat="server" style="font-size: 12px">Minutes</label>
                                    <label SkinID="Right" id="lblfireValue_Percent_Gen"
                                    visible="false" runat="server" style="font-size: 12px">Percent</label>
                                <asp:CheckBox runat="server" ID="FireValueHideShow_Gen" AutoPostBack="false" Text="Enable"
                                    ValidationGroup="1"  CausesValidation="true" />
                                <asp:Label runat="server" ID="FireValueHideShowLb_Gen" Text="Disable" ValidationGroup="1" CssClass="notApplicableLabel"
                                    ForeColor="Black" />
                        </div>
                        <div>
                            <span class="sendToEMRLable" style="margin-bottom: 8%!important;">Serious Color</span>
                            <asp:TextBox class="w5em" ID="txtSeriousColor_Gen" runat="server" placeholder="eg.Color Code (or) Color Name "
                                autocomplete="off" maxlength="30" ></asp:TextBox>
                        </div>

                        </div>
                        <hr />
                        <div> <b>Completely Applied Serious Rules With Global Date</b></div>
                        <br />
                         <div>
                            <asp:GridView ID="Gvc_GlobalConfig" runat="server" AllowPaging="true" CssClass="styled"
                                AutoGenerateColumns="False" GridLines="Both" BorderWidth="0"
                                EnableModelValidation="True">
                                <headerstyle cssclass="header" />
                                <rowstyle cssclass="normal" />
                                <pagerstyle cssclass="pgr" horizontalalign="Left" />
                                <pagersettings mode="NumericFirstLast" pagebuttoncount="5" />
                                <alternatingrowstyle cssclass="alt" horizontalalign="center" />
                                <Columns>
                                    <asp:TemplateField HeaderText="S.No" ItemStyle-Width="5%">
                                        <ItemTemplate>
                                            <asp:Label ID="lbl_GSno" runat="server" Text='<%#Eval("RowNumber")%>'></asp:Label>
                                            <asp:Label ID="Gid" runat="server" Text='<%#Eval("G_Policyid")%>' Visible="false"></asp:Label><br />
                                        </ItemTemplate>
                                    </asp:TemplateField>

                                    <asp:TemplateField HeaderText="Rule Name" ItemStyle-Width="15%">
                                        <ItemTemplate>
                                            <asp:Label ID="ref" runat="server" Text='<%#Eval("G_EPolicyName")%>'></asp:Label><br />
                                            
                                        </ItemTemplate>
                                    </asp:TemplateField>
                                    <asp:TemplateField HeaderText="Start Date" ItemStyle-Width="8%">
                                        <ItemTemplate>
                                            <asp:Label ID="lbl_eventdate" runat="server" Text='<%#Eval("Gl_initialDate")%>'></asp:Label><br />
                                        </ItemTemplate>
                                    </asp:TemplateField>
                                     <asp:TemplateField HeaderText="CutOff Date" ItemStyle-Width="8%">
                                        <ItemTemplate>
                                             <asp:HiddenField ID="hid_CutOffDateG" runat="server" Value='<%#Eval("Gl_cut_off_date")%>' />
                                                <asp:TextBox ID="txt_CutOffDate" runat="server" class="w70" Text='<%#Eval("Gl_cut_off_date")%>'></asp:TextBox>
                                                <asp:CustomValidator ValidationGroup="SavePLTNoGSettings" class="validator" Display="Dynamic"
                                                    ID="valt_CutOffDate" ClientValidationFunction="ValidPlTCutOffDate" OnServerValidate="ValidPlTCutOffDate"
                                                    runat="server" EnableClientScript="True" ErrorMessage="*">*</asp:CustomValidator>
                                        </ItemTemplate>
                                    </asp:TemplateField>
                                    <asp:TemplateField HeaderText="Ignore Rule" ItemStyle-Width="5%">
                                        <ItemTemplate>
                                            <asp:CheckBox ID="ChkIsEnable_" runat="server" AutoPostBack="false" Text="Enable"
                                                Checked='<%#IIF(String.IsNullOrEmpty(Eval("Gl_status"))  or Eval("Gl_status") Is DbNull.Value, "False", Eval("Gl_status"))%>'
                                                ValidationGroup="1" CausesValidation="true" onclick="ToggleCutOffDate(this);"></asp:CheckBox>
                                            <br /><asp:Label ID="Label1" runat="server" Text="Disable" ValidationGroup="1" CssClass="notApplicableLabel"
                                                ForeColor="Black"></asp:Label>
                                        </ItemTemplate>
                                        <ItemStyle HorizontalAlign="Left" Width="6%" />
                                    </asp:TemplateField>
                                </Columns>
                            </asp:GridView>
                        </div>

                        <!--Rules Ends for Fireing specific rule with Global Date-->

                        <!-- BABY THUMBNAIL PARAMETERS -->
                        <hr />
                        <div style="background-color:#B5B5E5; font-size:17px;padding:1px;">
                            <span style="width:250px;text-align:left">Baby Parameters</span>
                            <div class="ShEditSmallParameters" style="width:250px!important;background-color: white;padding:10px;display:inline-block">
                                         Record Start
                                        <select class="OrdCls w4em" id="ddlRecordStartBaby" disabled="disabled" style="cursor:disabled" onclick="Checkddlstartdateforbaby()">
                                                    <option>Select All</option>
                                         </select> 
                            </div>
                        </div>
                        <table>
                            <tr>
                                <th><input type="checkbox" id="ChkRRBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>Resp Rate</label></td>
                                <td style="padding-left: 15px">BPM</td>
                                <td style="padding-left: 5px"></td>
                            </tr>
                            <tr>
                                <th><input type="checkbox" id="ChkTemperatureBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>Temperature</label></td>
                                <td style="padding-left: 15px">&deg;F</td>
                                <td style="padding-left: 5px"></td>
                            </tr>
                            <tr>
                                <th><input type="checkbox" id="ChkPulseBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>Pulse Rate</label></td>
                                <td style="padding-left: 15px">BPM</td>
                                <td style="padding-left: 5px"></td>
                            </tr>
                            <tr>
                                <th><input type="checkbox" id="ChkRespirationBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>Respiration</label></td>
                                <td style="padding-left: 15px">RpM</td>
                                <td style="padding-left: 5px"></td>
                            </tr>
                            <tr>
                                <th><input type="checkbox" id="ChkBPSBPBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>BP(S)</label></td>
                                <td style="padding-left: 15px">mm/hg</td>
                                <td style="padding-left: 5px"></td>
                            </tr>

                            <tr>
                                <th><input type="checkbox" id="ChkBPDBPBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>BP(D)</label></td>
                                <td style="padding-left: 15px">mm/hg</td>
                                <td style="padding-left: 5px"></td>
                            </tr>
                            <tr>
                                <th><input type="checkbox" id="ChkWeightBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>Weight</label></td>
                                <td style="padding-left: 15px">Kgs</td>
                                <td style="padding-left: 5px"></td>
                            </tr>

                            <tr>
                                <th><input type="checkbox" id="ChkHeightBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>Height</label></td>
                                <td style="padding-left: 15px">In</td>
                                <td style="padding-left: 5px"></td>
                            </tr>

                            <tr>
                                <th><input type="checkbox" id="ChkHRBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>HR</label></td>
                                <td style="padding-left: 15px">BM</td>
                                <td style="padding-left: 5px"></td>
                            </tr>

                            <tr class="forwt_24">
                                <th>
                                    <input type="checkbox" id="ChkHCBaby" class="ShowHideCheckBox"
                                title="Need To show in Right Panel" /></th>
                                <td><label>HC</label></td>
                                <td style="padding-left: 15px">IN</td>
                                <td style="padding-left: 5px"></td>
                            </tr>
                            <tr class="forwt_24">
                                <td colspan="4">
                                    <hr />

                                    <div class="sendToEMR parameter" style="width: 98%">
                                        <div class="vitalChartHdr">
                                            Bilirubin Total
                           
                                        </div>
                                        <input id="chkBilirubination" class="ShowHideCheckBox" type="checkbox" value="Needtoshowinnamepanel"
                                            title="Bilirubin Total" style="margin-top: 0.1em;" />
                                        <label>Need to show</label><br />
                                        <select id="ddlbilirubin" class="w20Per">
                                            <option>Select All</option>
                                        </select><br />
                                        <div class="w100Per" style="margin-left: 0.1em; margin-bottom: 0.1em;">
                                            <input id="txtBilirubinnormalsvaluemin" type="text" class="w4em" maxlength="5"/>
                                            to
                                     <input id="txtBilirubinnormalsvaluemax" type="text" class="w4em" maxlength="5"/>
                                            <label class="ss">Normal Values</label>
                                        </div>
                                        <div class="w100Per" style="margin-left: 0.1em; margin-right: 7.3em;">
                                            <input id="txtBilirubinPanicvalueMin" type="text" class="w4em" maxlength="5"/>
                                            to
                                                <input id="txtBilirubinPanicvalueMax" type="text" class="w4em" maxlength="5"/>
                                            <label class="ssr">Panic Range</label>
                                            <label class="tww1" id="BilirubinPanic"></label>
                                        </div>
                                    </div>

                                    <div class="sendToEMR parameter" style="width: 98%">
                                        <div class="vitalChartHdr">
                                            ET TUBE CUFF PRESSURE
                           
                                        </div>
                                        <input id="chkETTUBECUFFPRESSUREination" class="ShowHideCheckBox" type="checkbox"
                                        title="ET TUBE CUFF PRESSURE" value="Needtoshowinnamepanel" style="margin-top: 0.1em;" />
                                        <label>Need to show</label><br />
                                        <select id="ddlETTUBECUFFPRESSURE" class="w20Per">
                                            <option>Select All</option>
                                        </select><br />
                                        <div class="w100Per" style="margin-left: 0.1em; margin-bottom: 0.1em;">
                                            <input id="txtETTUBECUFFPRESSUREnormalsvaluemin" type="text" class="w4em" maxlength="6"/>
                                            to
                                     <input id="txtETTUBECUFFPRESSUREnormalsvaluemax" type="text" class="w4em" maxlength="6"/>
                                            <label class="ss">Normal Values</label>
                                        </div>
                                        <div class="w100Per" style="margin-left: 0.1em; margin-right: 7.3em;">
                                            <input id="txtETTUBECUFFPRESSUREPanicvalueMin" type="text" class="w4em" maxlength="6"/>
                                            to
                                                <input id="txtETTUBECUFFPRESSUREPanicvalueMax" type="text" class="w4em" maxlength="6"/>
                                            <label class="ssr">Panic Range</label>
                                            <label class="tww1" id="ETTUBECUFFPRESSUREPanic"></label>
                                        </div>
                                    </div>

                                    <div class="sendToEMR parameter" style="width: 98%">
                                        <div class="vitalChartHdr">
                                            ET TUBE DEPTH BY LIP
                           
                                        </div>
                                        <input class="ShowHideCheckBox" type="checkbox" id="chkETTUBEDEPTHBYLIPination"
                                        title="ET TUBE DEPTH BY LIP" value="Needtoshowinnamepanel" style="margin-top: 0.1em;" />
                                        <label>Need to show</label><br />
                                        <select id="ddlETTUBEDEPTHBYLIP" class="w20Per">
                                            <option>Select All</option>
                                        </select><br />
                                        <div class="w100Per" style="margin-left: 0.1em; margin-bottom: 0.1em;">
                                            <input id="txtETTUBEDEPTHBYLIPnormalsvaluemin" type="text" class="w4em" maxlength="4"/>
                                            to
                                     <input id="txtETTUBEDEPTHBYLIPnormalsvaluemax" type="text" class="w4em" maxlength="4"/>
                                            <label class="ss">Normal Values</label>
                                        </div>
                                        <div class="w100Per" style="margin-left: 0.1em; margin-right: 7.3em;">
                                            <input id="txtETTUBEDEPTHBYLIPPanicvalueMin" type="text" class="w4em" maxlength="4"/>
                                            to
                                                <input id="txtETTUBEDEPTHBYLIPPanicvalueMax" type="text" class="w4em" maxlength="4"/>
                                            <label class="ssr">Panic Range</label>
                                            <label class="tww1" id="ETTUBEDEPTHBYLIPPanic"></label>
                                        </div>
                                    </div>

                                    <div class="sendToEMR parameter" style="width: 98%">
                                        <div class="vitalChartHdr">
                                            Head Circum
                           
                                        </div>
                                        <input class="ShowHideCheckBox" type="checkbox" id="chkHeadCircumination" title="Head Circum"
                                            value="Needtoshowinnamepanel" style="margin-top: 0.1em;" />
                                        <label>Need to show</label><br />
                                        <select id="ddlHeadCircum" class="w20Per">
                                            <option value="">Select All</option>
                                        </select><br />
                                        <div class="w100Per" style="margin-left: 0.1em; margin-bottom: 0.1em;">
                                            <input id="txtHeadCircumnormalsvaluemin" type="text" class="w4em" maxlength="4"/>
                                            to
                                     <input id="txtHeadCircumnormalsvaluemax" type="text" class="w4em" maxlength="4"/>
                                            <label class="ss">Normal Values</label>
                                        </div>
                                        <div class="w100Per" style="margin-left: 0.1em; margin-right: 7.3em;">
                                            <input id="txtHeadCircumPanicvalueMin" type="text" class="w4em" maxlength="4"/>
                                            to
                                                <input id="txtHeadCircumPanicvalueMax" type="text" class="w4em" maxlength="4"/>
                                            <label class="ssr">Panic Range</label>
                                            <label class="tww1" id="HeadCircumPanic"></label>
                                        </div>
                                    </div>
                                </td>
                            </tr>
                        </table>
                    </div>
                </div>

            </div>
        </div>
    </form>
</asp:Content>
