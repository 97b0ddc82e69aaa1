Imports System.ServiceModel
Imports Matab_Managment.ServiceReference1
Imports Stubs
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test and disposes it afterwards, so every test starts from
''' the stub's seed accounts: ali with 10 credit and sara with 5, whose number 0922 receives
''' messages.
''' </summary>
Public Class SmsTests
    Implements IDisposable

    Private ReadOnly standIn As New StandIn(Of SendSoap)(New SmsStub("ali,pw,0911,10;sara,pw2,0922,5"))
    Private ReadOnly client As New SendSoapClient(New BasicHttpBinding(), standIn.Endpoint())

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The client is shut down before the host it talks to.
        client.Abort()
        standIn.Dispose()
    End Sub

    ''' <summary>
    ''' Always sends from 0911 and drops the per-recipient ids and statuses, returning only the
    ''' result code.
    ''' </summary>
    Private Function Send(ByVal user As String, ByVal password As String, ByVal text As String, ByVal ParamArray numbers() As String) As Integer
        Dim ids As ArrayOfLong = Nothing, status() As Byte = Nothing
        Dim [to] As New ArrayOfString()
        [to].AddRange(numbers)
        Return client.SendSms(user, password, [to], "0911", text, False, "", ids, status)
    End Function

    ''' <summary>
    ''' Puts One, Two, Three in that order into sara's inbox and debits ali three credits.
    ''' </summary>
    Private Sub SendThreeToSara()
        Send("ali", "pw", "One", "0922")
        Send("ali", "pw", "Two", "0922")
        Send("ali", "pw", "Three", "0922")
    End Sub

    <Fact>
    Public Sub M1_SendSms_GivesEachRecipientAnIdAndStatus()
        Dim ids As ArrayOfLong = Nothing, status() As Byte = Nothing
        Dim [to] As New ArrayOfString From {"0922", "0933"}
        Assert.Equal(SmsStub.Ok, client.SendSms("ali", "pw", [to], "0911", "Hello", False, "", ids, status))
        Assert.Equal(2, ids.Distinct().Count())
        ' Statuses follow the recipient order, so 0922 reports Delivered and 0933 reports Sent.
        Assert.Equal({SmsStub.Delivered, SmsStub.Sent}, status)
    End Sub

    <Fact>
    Public Sub M2_GetCredit_IsDebitedOnePerRecipient_AndShortCreditSendsNothing()
        Send("ali", "pw", "Hi", "0922", "0933", "0944")
        ' One credit per recipient: 10 minus 3 leaves 7.
        Assert.Equal(7.0, client.GetCredit("ali", "pw"))
        ' Six recipients need 6 but sara holds 5, so the whole send is refused and nothing is
        ' debited.
        Assert.Equal(SmsStub.CreditShort, Send("sara", "pw2", "Hi", "1", "2", "3", "4", "5", "6"))
        Assert.Equal(5.0, client.GetCredit("sara", "pw2"))
    End Sub

    <Fact>
    Public Sub M3_GetDelivery_ReadsTheStateOfEachMessage()
        Dim ids As ArrayOfLong = Nothing, status() As Byte = Nothing
        client.SendSms("ali", "pw", New ArrayOfString From {"0922", "0999"}, "0911", "Hi", False, "", ids, status)
        ' Ids come back in recipient order, so ids(0) is 0922's message.
        Assert.Equal(CInt(SmsStub.Delivered), client.GetDelivery(ids(0)))
        Assert.Equal(CInt(SmsStub.Sent), client.GetDelivery(ids(1)))
        Assert.Equal(SmsStub.UnknownId, client.GetDelivery(12345))
    End Sub

    <Fact>
    Public Sub M4_GetInboxCount_CountsReadAndUnreadApart()
        SendThreeToSara()
        ' Reading one message marks it read: False then counts the 2 unread and True counts the 1
        ' read.
        client.getMessages("sara", "pw2", SmsStub.InboxLocation, "", 0, 1)
        Assert.Equal(2, client.GetInboxCount("sara", "pw2", False))
        Assert.Equal(1, client.GetInboxCount("sara", "pw2", True))
    End Sub

    <Fact>
    Public Sub M5_getMessages_PagesABoxBySender()
        SendThreeToSara()
        ' Skips one message and takes up to five, leaving Two and Three.
        Dim page = client.getMessages("sara", "pw2", SmsStub.InboxLocation, "0911", 1, 5)
        Assert.Equal({"Two", "Three"}, page.Select(Function(m) m.Text))
        ' The page still shows them unread, yet fetching marks them read, as the count of 2 below
        ' confirms.
        Assert.All(page, Sub(m) Assert.False(m.IsRead))
        Assert.Empty(client.getMessages("sara", "pw2", SmsStub.InboxLocation, "0000", 0, 5))
        Assert.Equal({"One"}, client.getMessages("ali", "pw", SmsStub.SentLocation, "", 0, 1).Select(Function(m) m.Text))
        Assert.Equal(2, client.GetInboxCount("sara", "pw2", True))
    End Sub

    <Fact>
    Public Sub M6_ScheduleSms_SendsWhenDue_OnceOrRepeated()
        ' Times already passed fire at once while the one two days out waits, so two sends leave
        ' ali 10 minus 2, that is 8.
        Dim once = client.ScheduleSms("ali", "pw", "0922", "0911", "Now", False, Date.Now.AddMinutes(-1), PeriodType.Once)
        Dim daily = client.ScheduleSms("ali", "pw", "0922", "0911", "Daily", False, Date.Now.AddMinutes(-1), PeriodType.Daily)
        Dim later = client.ScheduleSms("ali", "pw", "0922", "0911", "Later", False, Date.Now.AddDays(2), PeriodType.Once)
        Assert.Equal(3, {once, daily, later}.Distinct().Where(Function(id) id > 0).Count())
        Assert.Equal({"Now", "Daily"}, client.getMessages("sara", "pw2", SmsStub.InboxLocation, "", 0, 10).Select(Function(m) m.Text))
        Assert.Equal(8.0, client.GetCredit("ali", "pw"))
    End Sub

    <Fact>
    Public Sub WrongPassword_GetsTheErrorCode()
        ' Every call returns the same code on a bad login, GetCredit as a Double, and ali's credit
        ' stays untouched.
        Assert.Equal(SmsStub.WrongLogin, Send("ali", "nope", "Hi", "0922"))
        Assert.Equal(CDbl(SmsStub.WrongLogin), client.GetCredit("ali", "nope"))
        Assert.Equal(SmsStub.WrongLogin, client.GetInboxCount("nobody", "pw", True))
        Assert.Equal(SmsStub.WrongLogin, client.ScheduleSms("ali", "nope", "0922", "0911", "x", False, Date.Now, PeriodType.Once))
        Assert.Equal(10.0, client.GetCredit("ali", "pw"))
    End Sub
End Class
