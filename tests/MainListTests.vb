''' <summary>
''' Drives frmMain on the four entries added in the constructor. ActualizarLista fills lst from
''' txtSearch. The tests expect the list sorted without regard to case, each item shown as "name -
''' detail" or just the name when the detail is empty, and a search that keeps only entries where
''' every word appears in the name or the detail. Other tests cover the double-click clipboard
''' timer, RandomPassword and EsURL.
''' </summary>
Public Class MainListTests
    Inherits DataFolder

    Public Sub New()
        AgregaPassword(Entry("Bank", "p", "www.bank.example"))
        AgregaPassword(Entry("Mail work", "p", "mail.example.com"))
        AgregaPassword(Entry("mail home", "p", ""))
        AgregaPassword(Entry("Shop", "p", "Bank card"))
    End Sub

    Private Shared Function Listed(search As String) As List(Of String)
        Dim f As New frmMain
        f.txtSearch.Text = search
        f.ActualizarLista()
        Dim l As New List(Of String)
        For Each item As Object In f.lst.Items
            l.Add(item.ToString())
        Next
        f.Dispose()
        Return l
    End Function

    <Fact>
    Public Sub EveryEntryIsListedSortedWithoutASearch()
        Assert.Equal({"Bank - www.bank.example", "mail home", "Mail work - mail.example.com", "Shop - Bank card"}, Listed(""))
    End Sub

    <Fact>
    Public Sub TheSearchKeepsEntriesHoldingEveryWordInNameOrDetail()
        Assert.Equal({"Bank - www.bank.example", "Shop - Bank card"}, Listed("BANK"))
        ' The double space is expected to act as one separator. "work" is found in the name and
        ' "example" in the detail of the same entry.
        Assert.Equal({"Mail work - mail.example.com"}, Listed("work  example"))
        Assert.Equal({"Shop - Bank card"}, Listed("shop card"))
        ' "bank" matches Bank and Shop, and "mail" matches both mail entries, but no entry holds
        ' both words, so the list is empty.
        Assert.Empty(Listed("bank mail"))
    End Sub

    Private Shared Sub Run(f As frmMain, name As String, ParamArray args() As Object)
        ' Private members are reached through reflection. The args must fit the method's
        ' parameters: none for DoubleClicked, and sender and e for tim_Tick.
        GetType(frmMain).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, args)
    End Sub

    <Fact>
    Public Sub ADoubleClickCopyCleansTheClipboardOnceAndOnlyWhenSetTo()
        ' These three are fixed at 0 before the form is built, so the double-click outcome turns
        ' only on the clean-clipboard setting changed below.
        ConfigDoubleClickBehavior = 0
        ConfigFirstTimeDoubleClick = 0
        ConfigCloseAfterGrabbingPassword = 0
        Dim f As New frmMain
        f.ActualizarLista()
        f.lst.SelectedIndex = 0

        ConfigCleanClipboardAfterGrabbingPassword = 0
        Run(f, "DoubleClicked")
        Assert.False(f.tim.Enabled)

        ConfigCleanClipboardAfterGrabbingPassword = 1
        Run(f, "DoubleClicked")
        ' An enabled tim means a clean is pending. One Tick is expected to switch it off, so the
        ' clean happens once.
        Assert.True(f.tim.Enabled)
        Run(f, "tim_Tick", Nothing, EventArgs.Empty)
        Assert.False(f.tim.Enabled)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ARandomPasswordHasEightCharactersOfItsRange()
        Dim p As String = RandomPassword()
        ' [A-|] spans ASCII 65 to 124: the upper-case letters, "[" through the backtick, the
        ' lower-case letters, "{" and "|".
        Assert.Matches("^[A-|]{8}$", p)
        Assert.NotEqual(p, RandomPassword())
    End Sub

    <Fact>
    Public Sub OnlyADetailThatLooksLikeAnAddressIsAUrl()
        Assert.True(EsURL("www.bank"))
        Assert.True(EsURL("https://bank"))
        Assert.True(EsURL("bank.example"))
        Assert.False(EsURL("joe@mail.example.com"))
        Assert.False(EsURL(""))
        Assert.False(EsURL("bank."))
        Assert.False(EsURL("x"))
    End Sub

End Class
