Imports BELNONEX.Standard.Security

''' <summary>BELNONEX.Standard's helpers and BELNONEX.Standard.Security's groups.</summary>
<Collection("Forms")>
Public Class StandardTests

    <Fact>
    Public Sub SequenceStepsWrapsOrStopsAtItsMaximumAndRefusesABadDomain()
        ' Starting at 0 with step 4 and a top of 10, the calls return 0, 4 and 8; the next step
        ' would reach 12, past 10, so the wrapping sequence returns to 0.
        Dim looping As New ClsSequence("loop", 0, 10, 4, True)
        Assert.Equal({0, 4, 8, 0}, Enumerable.Range(0, 4).Select(Function(i) looping.MoveNext()).ToArray())
        ' With no wrap flag, the calls return 0 and then 4; a third step would pass the top of 4
        ' and throw.
        Dim once As New ClsSequence("once", 0, 4, 4)
        once.MoveNext()
        once.MoveNext()
        Assert.Throws(Of ClsBELNONEXSequenceException)(Function() once.MoveNext())
        ' A lower bound of 5 above an upper bound of 1 is refused when the sequence is built.
        Assert.Throws(Of ClsBELNONEXSequenceException)(Function() New ClsSequence("bad", 5, 1))
    End Sub

    <Fact>
    Public Sub StringsWrapAndSizeAndInputKeysFollowTheNumberRules()
        Assert.Equal(3, ClsStrings.CountLines("a" & vbCrLf & "b" & vbCrLf & "c", 0))
        Dim sText As String = "abcdefg"
        ' A width of 3 splits the seven letters into "abc", "def" and "g", and the next assertion
        ' shows the text itself is rewritten with those breaks.
        Assert.Equal(3, ClsStrings.CountLines(sText, 3))
        Assert.Equal("abc" & vbCrLf & "def" & vbCrLf & "g", sText)
        ' The Nothing char ends the string even though the length allows four chars, so "c" is
        ' dropped.
        Assert.Equal("ab", ClsStrings.PCharToString({"a"c, "b"c, Nothing, "c"c}, 4))
        Assert.Equal("512 B", ClsStrings.PrettyByteSize(512))
        ' 1536 / 1024 = 1.5, formatted with the current culture's decimal separator.
        Assert.Equal((1.5).ToString("0.00") & " KB", ClsStrings.PrettyByteSize(1536))
        Assert.True(ClsInputUtils.IsAllowedForInteger("", "-"c, 0))
        ' "-1" already holds a minus, so a second one is refused.
        Assert.False(ClsInputUtils.IsAllowedForInteger("-1", "-"c, 0))
        ' A digit at position 0 would land in front of the minus sign.
        Assert.False(ClsInputUtils.IsAllowedForInteger("-1", "2"c, 0))
        Assert.True(ClsInputUtils.IsAllowedForFloat("12", "."c, 2))
        ' A second separator is refused once "1.2" has one.
        Assert.False(ClsInputUtils.IsAllowedForFloat("1.2", "."c, 3))
    End Sub

    ''' <summary>
    ''' Builds a tree from dotted paths, reusing a node of the same text at each level, so "A.B" and
    ''' "A.E" share one "A".
    ''' </summary>
    Private Shared Function Tree(ByVal ParamArray AarrsPaths As String()) As TreeNodeCollection
        Dim view As New TreeView
        For Each sPath As String In AarrsPaths
            Dim nodes As TreeNodeCollection = view.Nodes
            For Each sText As String In sPath.Split("."c)
                ' The two-argument If adds a node only when FirstOrDefault finds none.
                nodes = If(nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) n.Text = sText), nodes.Add(sText)).Nodes
            Next
        Next
        Return view.Nodes
    End Function

    Private Shared Function Paths(ByVal ANodes As TreeNodeCollection) As String()
        ' Flattens depth first, parent before children, so the expected arrays also check the
        ' order of nodes.
        Return ANodes.Cast(Of TreeNode)().SelectMany(Function(n) {n.Text}.Concat(Paths(n.Nodes).Select(Function(p) n.Text & "." & p))).ToArray()
    End Function

    <Fact>
    Public Sub TreeMergerMergesAndEqualizesByText()
        ' Children of a shared "A" are joined, and nodes found only on the right come after the
        ' left's nodes.
        Assert.Equal({"A", "A.B", "A.E", "A.C", "F", "D", "D.G"}, Paths(ClsTreeMerger.MergeNodes(Tree("A.B", "A.E", "F"), Tree("A.C", "D.G"))))
        Dim subject As TreeNodeCollection = Tree("A.B", "X")
        ' Afterwards the subject matches the second tree: "B" and "X" are gone, and "C" and "D"
        ' have been added.
        ClsTreeMerger.Equalize(subject, Tree("A.C", "D"))
        Assert.Equal({"A", "A.C", "D"}, Paths(subject))
    End Sub

    <Fact>
    Public Sub ProcessesAreDescribedFoundAgainAndKilled()
        ' Xvfb compiles its keymap in a short-lived xkbcomp when this process first opens a window;
        ' InfoOnProcess and KillProcess read every process and fail on one that ends meanwhile.
        SelreVanProgram.WaitFor(Function() Process.GetProcessesByName("xkbcomp").Length = 0)
        ' A fresh name so no earlier run or other program holds it.
        Dim sName As String = Guid.NewGuid().ToString()
        Assert.False(ClsPrevInstance.FirstInstanceAlreadyStarted(sName))
        Assert.True(ClsPrevInstance.FirstInstanceAlreadyStarted(sName))
        ' A copy of sleep under its own name, so no other process of the machine is killed.
        Dim sSleeper As String = IO.Path.Combine(IO.Path.GetTempPath(), "svsleeper")
        ' Overwriting lets reruns reuse the same temp path.
        IO.File.Copy("/bin/sleep", sSleeper, True)
        Dim sleeper As Process = Process.Start(sSleeper, "60")
        Assert.StartsWith("svsleeper" & vbTab, ClsProcessInfo.InfoOnProcess("svsleeper"))
        ClsProcessKiller.KillProcess("svsleeper")
        ' Exit within five seconds shows the kill reached the sleeper.
        Assert.True(sleeper.WaitForExit(5000))
    End Sub

    ''' <summary>
    ''' CreateGroups fills the collection when it is constructed, which is why Count is 2.
    ''' </summary>
    Private Class SalesGroups
        Inherits ClsApplicationGroupsBase
        Protected Overrides Sub CreateGroups()
            Add(New ClsGroup("Users", "Users", 1, 1))
            Add(New ClsGroup("Admins", "Administrators", 1, 2))
        End Sub
    End Class

    <Fact>
    Public Sub GroupsCoverLowerWeightsOfTheirFamilyAndAreFoundByName()
        Assert.Equal(2, New SalesGroups().Count)
        Dim user As New ClsGroup("Users", "Users", 1, 1)
        Dim admin As New ClsGroup("Admins", "Administrators", 1, 2)
        Dim other As New ClsGroup("Sales", 5)
        ' The two groups share their first number and differ in the second.
        Assert.True(admin.Covers(user))
        Assert.False(user.Covers(admin))
        Assert.False(admin.Covers(other))
        Dim groups As New ClsGroupCollection
        groups.Add(user)
        groups.Add(admin)
        Assert.Same(admin, groups("Admins"))
        groups.Delete(user)
        ' Deleting the first entry moves "Admins" down to index 0.
        Assert.Equal(0, groups.IndexOf("Admins"))
        Assert.Equal(-1, groups.IndexOf("no-such-group"))
        ' The name indexer throws for an unknown name, where IndexOf returns -1.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() groups("no-such-group"))
    End Sub

    <Fact>
    Public Sub UserSecurityChecksTheProcessUsersGroups()
        Dim principal As Security.Principal.WindowsPrincipal = ClsUserSecurity.GetPrincipal(Security.Principal.WindowsIdentity.GetCurrent())
        ' Debian gives each user a group of its own name.
        Assert.True(ClsUserSecurity.IsInGroup(principal, New ClsGroup(Environment.UserName, 1)))
        ' A random suffix keeps this group name absent from the system.
        Assert.False(ClsUserSecurity.IsInGroup(principal, New ClsGroup("no-such-group-" & Guid.NewGuid().ToString("N").Substring(0, 8), 1)))
    End Sub

End Class
