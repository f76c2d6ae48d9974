''' <summary>
''' Opening the settings page: who sees which tabs, the lists and the stored settings.
''' </summary>
<TestFixture>
Public Class PageTests

    <Test>
    Public Sub DsoftAndSupervisorSeeAllFiveTabsWithTheListsAndStoredSettings()
        ' Upserts the setting so it is 'True' however earlier runs left it; chkShowAllGenerics is
        ' expected ticked below because of this row.
        TestDb.Execute("INSERT INTO doctor_setting VALUES ('D001', 'ShowAllGeneric', 'True') ON CONFLICT (do_code, name) DO UPDATE SET value = 'True'")
        For Each user As String In {"DSOFT", "Supervisor"}
            Dim b As Browser = Browser.SignedIn(user)
            For Each tab As String In {"tabGeneral", "tabDoctor", "tabDocMarking", "tabVitals", "tabApacheII"}
                ' Every tab header must be rendered with an inline display style.
                Assert.That(b.Html, Does.Contain("id=""" & tab & """ style=""display:inline;"""), user & " " & tab)
            Next
            For Each panel As String In {"tab1", "tab2", "tab3", "tab4", "tab5"}
                Assert.That(b.Html, Does.Contain("id=""" & panel & """"), user & " " & panel)
            Next
            ' These option texts come from the stored outlet, pharmacy and department lists.
            Assert.That(b.Html, Does.Contain(">Main Pharmacy</option>").[And].Contain(">IP Pharmacy Outlet</option>").[And].Contain(">Neonate</option>").[And].Contain(">OP Counter 2</option>").[And].Contain(">CT Scan</option>"))
            ' hdnUser holds "DSOFT" for Supervisor as well.
            Assert.That(b.Field("hdnUser"), [Is].EqualTo("DSOFT"))
            Assert.That(b.Ticked("chkShowAllGenerics"), [Is].True)
        Next
    End Sub

    <Test>
    Public Sub AnotherUserGetsOnlyTheDoctorWiseTabEvenWithPageFrom()
        ' The second query gives a non-admin user no extra tabs.
        For Each query As String In {"", "PageFrom=CA&from=Vitals"}
            Dim b As Browser = Browser.SignedIn("NURSE1", query)
            Assert.That(b.Html, Does.Contain("id=""tab2"""), query)
            Assert.That(b.Html, Does.[Not].Contain("id=""tab1""").[And].[Not].Contain("id=""tab3""").[And].[Not].Contain("id=""tab4"""), query)
            ' The page script hides the other tab headers and opens the Doctor tab.
            Assert.That(b.Html, Does.Contain("$('#tabGeneral,#tabDocMarking,#tabVitals,#tabApacheII').hide();$('#tabDoctor a').click();"), query)
            ' A user who is not an admin gets "USER" in hdnUser.
            Assert.That(b.Field("hdnUser"), [Is].EqualTo("USER"), query)
        Next
    End Sub

    <Test>
    Public Sub PageFromCaOrDtShowsDoctorMarkingAndVitalsOnlyForCa()
        ' PageFrom=CA shows only the Doctor Marking and Vitals panels, and from=Vitals opens the
        ' Vitals tab.
        Dim b As Browser = Browser.SignedIn("DSOFT", "PageFrom=CA&from=Vitals")
        Assert.That(b.Html, Does.Contain("id=""tab3""").[And].Contain("id=""tab4"""))
        Assert.That(b.Html, Does.[Not].Contain("id=""tab1""").[And].[Not].Contain("id=""tab2"""))
        Assert.That(b.Html, Does.Contain("$('#tabVitals a').click();"))
        ' PageFrom=DT drops Vitals and leaves only Doctor Marking.
        b.Open("/EMR/Settings.aspx?PageFrom=DT")
        Assert.That(b.Html, Does.Contain("id=""tab3"""))
        Assert.That(b.Html, Does.[Not].Contain("id=""tab4""").[And].[Not].Contain("id=""tab1""").[And].[Not].Contain("id=""tab2"""))
        Assert.That(b.Html, Does.Contain("$('#tabDocMarking a').click();"))
    End Sub

    <Test>
    Public Sub VisitorWithNoSessionIsSentToSignIn()
        ' A new Browser that has not signed in has no session.
        Dim b As New Browser()
        b.Open("/EMR/Settings.aspx")
        Assert.That(b.Url, Does.EndWith("/Login.aspx"))
        Assert.That(b.Html, Does.Contain("Sign in"))
    End Sub

End Class
