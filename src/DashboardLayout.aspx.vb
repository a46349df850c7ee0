' Lets a security admin arrange four dashboard panels across four zones and choose which ones are
' shown. On first load the layout is rebuilt from the session string "UAP_DockSettings", whose
' format is four ";"-separated entries of "ZoneN:Title:True|False" in Zone1 to Zone4 order. A
' fixed default layout is used when that string is empty or fails validation. Saving requires
' exactly one dock in each zone. It then writes the string back to the session from the current
' dock titles and checkbox states, and passes it to the client-side SaveAndClose function.
Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports Passwordstate

Partial Class admin_useraccountpolicies_dashboardlayout
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Runs only on the first request, so a postback such as Save does not reset the user's
        ' rearranged docks and checkboxes to the stored layout.
        If Not Page.IsPostBack Then

            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = Environment.NewLine & Common.ReturnCSSStyling()

            DisplayDocks()

            ' Non-admins are redirected, and passing True ends the request there.
            If Not SecurityAdmin.QueryIfSecurityAdminRole( _
                "PS User Account Policies") Then
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If
        End If
    End Sub

    Public Sub DisplayDocks()
        ' A missing session key gives Nothing, and in VB Nothing = "" is True, so a missing and an
        ' empty setting both take the default branch.
        Dim DockSettings As String = Session("UAP_DockSettings")

        If DockSettings = "" Then
            ' Default layout: Search and Favorite Passwords are checked, the other two are
            ' unchecked, and each dock sits in the zone with its own number.
            ShowSearchPasswords.Checked = True
            ShowFavoritePasswords.Checked = True
            ShowRecentPasswords.Checked = False
            ShowFavoritePasswordLists.Checked = False

            SearchPasswordsDock.DockZoneID = "Zone1"
            FavoritePasswordsDock.DockZoneID = "Zone2"
            RecentPasswordsDock.DockZoneID = "Zone3"
            FavoritePasswordListsDock.DockZoneID = "Zone4"
        Else

            ' Validation guarantees four entries of three parts each, so the fixed indexes below
            ' cannot go out of range.
            If DockSettingsValid() Then

                Dim ZoneSettings As String() = DockSettings.Split(";")
                Dim ZoneValues As String() = ZoneSettings(0).Split(":")
                Dim ZoneValues2 As String() = ZoneSettings(1).Split(":")
                Dim ZoneValues3 As String() = ZoneSettings(2).Split(":")
                Dim ZoneValues4 As String() = ZoneSettings(3).Split(":")

                Dim SearchPasswordsZone As String = ""
                Dim FavoritePasswordsZone As String = ""
                Dim RecentPasswordsZone As String = ""
                Dim FavoritePasswordListsZone As String = ""
                Dim SearchPasswordsVisible As Boolean = False
                Dim FavoritePasswordsVisible As Boolean = False
                Dim RecentPasswordsVisible As Boolean = False
                Dim FavoritePasswordListsVisible As Boolean = False

                ' Each title is looked up across all four entries. For example, with "Zone1:Recent
                ' Passwords:False;Zone2:Search Passwords:True;...", Search Passwords resolves to
                ' Zone2 and visible True.
                SearchPasswordsZone = ExtractZoneName("Search Passwords", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)
                SearchPasswordsVisible = ExtractZoneVisibility("Search Passwords", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)

                FavoritePasswordsZone = ExtractZoneName("Favorite Passwords", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)
                FavoritePasswordsVisible = ExtractZoneVisibility("Favorite Passwords", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)

                RecentPasswordsZone = ExtractZoneName("Recent Passwords", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)
                RecentPasswordsVisible = ExtractZoneVisibility("Recent Passwords", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)

                FavoritePasswordListsZone = ExtractZoneName("Favorite Password Lists", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)
                FavoritePasswordListsVisible = ExtractZoneVisibility("Favorite Password Lists", ZoneValues, ZoneValues2, ZoneValues3, ZoneValues4)

                ShowSearchPasswords.Checked = SearchPasswordsVisible
                ShowFavoritePasswords.Checked = FavoritePasswordsVisible
                ShowRecentPasswords.Checked = RecentPasswordsVisible
                ShowFavoritePasswordLists.Checked = FavoritePasswordListsVisible

                SearchPasswordsDock.DockZoneID = SearchPasswordsZone
                FavoritePasswordsDock.DockZoneID = FavoritePasswordsZone
                RecentPasswordsDock.DockZoneID = RecentPasswordsZone
                FavoritePasswordListsDock.DockZoneID = FavoritePasswordListsZone
            Else
                ShowSearchPasswords.Checked = True
                ShowFavoritePasswords.Checked = True
                ShowRecentPasswords.Checked = False
                ShowFavoritePasswordLists.Checked = False

                SearchPasswordsDock.DockZoneID = "Zone1"
                FavoritePasswordsDock.DockZoneID = "Zone2"
                RecentPasswordsDock.DockZoneID = "Zone3"
                FavoritePasswordListsDock.DockZoneID = "Zone4"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called only with a non-empty session string. Returns False unless there are exactly four
    ''' entries, each with exactly three parts. The first part must be the expected zone ID in
    ''' order, the second one of the four known titles, and the third the exact, case-sensitive text
    ''' "True" or "False".
    ''' </summary>
    Function DockSettingsValid() As Boolean
        Dim Valid As Boolean = True
        Dim DockSettings As String

        DockSettings = Session("UAP_DockSettings")

        Dim ZoneSettings As String() = DockSettings.Split(";")
        Dim ZoneValues As String() = Nothing
        Dim ZoneValues2 As String() = Nothing
        Dim ZoneValues3 As String() = Nothing
        Dim ZoneValues4 As String() = Nothing

        ' Each entry's part count is checked in the If before the ElseIf indexes parts 0 to 2.
        ' VB's non-short-circuit Or is therefore never applied to a short array.
        If ZoneSettings.Length = 4 Then
            ZoneValues = ZoneSettings(0).Split(":")
            ' Valid only ever moves from True to False, so one bad entry fails the whole string
            ' even if later entries are fine.
            If ZoneValues.Length <> 3 Then
                Valid = False
            ElseIf Not (ZoneValues(0) = "Zone1") Or Not (ZoneValues(1) = "Search Passwords" Or ZoneValues(1) = "Favorite Passwords" Or ZoneValues(1) = "Recent Passwords" Or ZoneValues(1) = "Favorite Password Lists") Or Not (ZoneValues(2) = "True" Or ZoneValues(2) = "False") Then
                Valid = False
            End If

            ZoneValues2 = ZoneSettings(1).Split(":")
            If ZoneValues2.Length <> 3 Then
                Valid = False
            ElseIf Not (ZoneValues2(0) = "Zone2") Or Not (ZoneValues2(1) = "Search Passwords" Or ZoneValues2(1) = "Favorite Passwords" Or ZoneValues2(1) = "Recent Passwords" Or ZoneValues2(1) = "Favorite Password Lists") Or Not (ZoneValues2(2) = "True" Or ZoneValues2(2) = "False") Then
                Valid = False
            End If

            ZoneValues3 = ZoneSettings(2).Split(":")
            If ZoneValues3.Length <> 3 Then
                Valid = False
            ElseIf Not (ZoneValues3(0) = "Zone3") Or Not (ZoneValues3(1) = "Search Passwords" Or ZoneValues3(1) = "Favorite Passwords" Or ZoneValues3(1) = "Recent Passwords" Or ZoneValues3(1) = "Favorite Password Lists") Or Not (ZoneValues3(2) = "True" Or ZoneValues3(2) = "False") Then
                Valid = False
            End If

            ZoneValues4 = ZoneSettings(3).Split(":")
            If ZoneValues4.Length <> 3 Then
                Valid = False
            ElseIf Not (ZoneValues4(0) = "Zone4") Or Not (ZoneValues4(1) = "Search Passwords" Or ZoneValues4(1) = "Favorite Passwords" Or ZoneValues4(1) = "Recent Passwords" Or ZoneValues4(1) = "Favorite Password Lists") Or Not (ZoneValues4(2) = "True" Or ZoneValues4(2) = "False") Then
                Valid = False
            End If

        Else
            Valid = False
        End If

        Return Valid
    End Function

    ''' <summary>
    ''' The checks are not exclusive, so if a title appears in several entries the last matching
    ''' zone wins. A title found in no entry returns an empty zone ID.
    ''' </summary>
    Function ExtractZoneName(ByVal Title As String, ByVal Zone1Data As String(), ByVal Zone2Data As String(), ByVal Zone3Data As String(), ByVal Zone4Data As String()) As String
        Dim ZoneName As String = ""

        If Zone1Data(1) = Title Then
            ZoneName = "Zone1"
        End If
        If Zone2Data(1) = Title Then
            ZoneName = "Zone2"
        End If
        If Zone3Data(1) = Title Then
            ZoneName = "Zone3"
        End If
        If Zone4Data(1) = Title Then
            ZoneName = "Zone4"
        End If

        Return ZoneName
    End Function

    ''' <summary>
    ''' Follows the same last-match rule as ExtractZoneName. A title in no entry returns False.
    ''' </summary>
    Function ExtractZoneVisibility(ByVal Title As String, ByVal Zone1Data As String(), ByVal Zone2Data As String(), ByVal Zone3Data As String(), ByVal Zone4Data As String()) As Boolean
        Dim Visibility As Boolean = False

        If Zone1Data(1) = Title Then
            ' CBool cannot fail here, because validation only lets "True" or "False" through.
            Visibility = CBool(Zone1Data(2))
        End If
        If Zone2Data(1) = Title Then
            Visibility = CBool(Zone2Data(2))
        End If
        If Zone3Data(1) = Title Then
            Visibility = CBool(Zone3Data(2))
        End If
        If Zone4Data(1) = Title Then
            Visibility = CBool(Zone4Data(2))
        End If

        Return Visibility
    End Function

    ''' <summary>
    ''' Save depends on this: each zone must hold exactly one dock so that Docks(0) exists. The
    ''' string built from it then has four entries that can pass DockSettingsValid on the next load.
    ''' </summary>
    Function OneDockPerZone() As Boolean
        Dim Valid As Boolean = True

        If Zone1.Docks.Count <> 1 Then Valid = False
        If Zone2.Docks.Count <> 1 Then Valid = False
        If Zone3.Docks.Count <> 1 Then Valid = False
        If Zone4.Docks.Count <> 1 Then Valid = False

        Return Valid
    End Function

    ''' <summary>
    ''' Maps a dock title to its checkbox state. A title outside the four known ones returns False.
    ''' </summary>
    Function ExtractDockVisibility(ByVal Title As String) As Boolean
        Dim Visibility As Boolean = False

        If Title = "Search Passwords" Then
            Visibility = ShowSearchPasswords.Checked
        End If
        If Title = "Favorite Passwords" Then
            Visibility = ShowFavoritePasswords.Checked
        End If
        If Title = "Recent Passwords" Then
            Visibility = ShowRecentPasswords.Checked
        End If
        If Title = "Favorite Password Lists" Then
            Visibility = ShowFavoritePasswordLists.Checked
        End If

        Return Visibility
    End Function

    Protected Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        If OneDockPerZone() Then
            Dim DockPairs As String = ""

            ' Concatenating the Boolean yields "True" or "False", the literals DockSettingsValid
            ' accepts. Only the last entry has no trailing ";", which gives exactly four pieces on
            ' Split, e.g. "Zone1:Search Passwords:True;...;Zone4:Favorite Password Lists:False".
            DockPairs = "Zone1:" & Zone1.Docks(0).Title & ":" & ExtractDockVisibility(Zone1.Docks(0).Title) & ";"
            DockPairs = DockPairs & "Zone2:" & Zone2.Docks(0).Title & ":" & ExtractDockVisibility(Zone2.Docks(0).Title) & ";"
            DockPairs = DockPairs & "Zone3:" & Zone3.Docks(0).Title & ":" & ExtractDockVisibility(Zone3.Docks(0).Title) & ";"
            DockPairs = DockPairs & "Zone4:" & Zone4.Docks(0).Title & ":" & ExtractDockVisibility(Zone4.Docks(0).Title)

            ' DisplayDocks reads this value back on the page's next first load.
            Session("UAP_DockSettings") = DockPairs

            Dim str As String
            ' The saved string is placed inside a single-quoted script literal and run on the
            ' client once the response loads.
            str = "SaveAndClose('" & DockPairs & "');"
            ScriptManager.RegisterStartupScript(Me, [GetType](), "CloseWindow", str, True)
        Else
            ' When any zone holds zero or several docks, nothing is written to the session.
            RadAjaxManager1.Alert("You must only have one Panel per Zone before you can save any changes.")
        End If
    End Sub

End Class
