' Stand-in for the SMS service (contract SendSoap, src/Matab_Managment/ServiceReference1/Reference.vb).
'
' Its rules:
' - It holds accounts (user name, password, own number, credit), given as "user,password,number,credit"
'   separated by ";". Every call with a user name and password gets WrongLogin when they don't match.
' - SendSms debits one credit per recipient, and sends nothing with CreditShort when the credit is less
'   than that. Each recipient gets a new recId and a status byte: Delivered where the number belongs to
'   one of the accounts (the message goes into that account's inbox, unread), Sent elsewhere. The sender
'   keeps each message in its sent box.
' - GetCredit returns the credit left; GetDelivery the state of the message with that recId, UnknownId
'   for an id it never gave.
' - GetInboxCount counts the inbox messages that are read, or unread, as asked.
' - getMessages returns the messages of the inbox or the sent box (location), from one sender or from any
'   (empty from), skipping index messages and taking at most count; the inbox messages it returns are
'   marked read.
' - ScheduleSms keeps the message with its time and period and answers with its id. Before any later call
'   is answered, each scheduled message whose time has come is sent as SendSms sends it; one with a
'   period is kept for its next time (Custom carries no interval and is sent once).
Imports System.ServiceModel
Imports Matab_Managment.ServiceReference1

Namespace Stubs

    <ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
    Public Class SmsStub
        Implements SendSoap

        Public Const Ok As Integer = 1
        Public Const WrongLogin As Integer = -1
        Public Const CreditShort As Integer = -2
        Public Const Delivered As Byte = 1
        Public Const Sent As Byte = 2
        Public Const UnknownId As Integer = -1
        Public Const InboxLocation As Integer = 1
        Public Const SentLocation As Integer = 2

        Private Class Account
            Public Password, Number As String
            Public Credit As Double
            Public ReadOnly Inbox As New List(Of MessagesBL)
            Public ReadOnly SentBox As New List(Of MessagesBL)
        End Class

        Private Class Scheduled
            Public Request As ScheduleSmsRequestBody
            Public DueUtc As Date
            Public Periods As Integer
        End Class

        Private ReadOnly accounts As New Dictionary(Of String, Account)
        Private ReadOnly deliveries As New Dictionary(Of Long, Integer)
        Private ReadOnly schedule As New List(Of Scheduled)
        Private lastId As Long

        Public Sub New(ByVal accountList As String)
            For Each entry In accountList.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim f = entry.Split(","c)
                accounts.Add(f(0).Trim(), New Account With {.Password = f(1), .Number = f(2), .Credit = Double.Parse(f(3), Globalization.CultureInfo.InvariantCulture)})
            Next
        End Sub

        Private Function LogIn(ByVal username As String, ByVal password As String) As Account
            SendDueMessages()
            Dim account As Account = Nothing
            If username IsNot Nothing AndAlso accounts.TryGetValue(username, account) AndAlso account.Password = password Then Return account
            Return Nothing
        End Function

        Public Function SendSms(ByVal request As SendSmsRequest) As SendSmsResponse Implements SendSoap.SendSms
            Dim b = request.Body
            Dim account = LogIn(b.username, b.password)
            If account Is Nothing Then Return New SendSmsResponse(New SendSmsResponseBody(WrongLogin, Nothing, Nothing))
            Dim ids As ArrayOfLong = Nothing, status() As Byte = Nothing
            Return New SendSmsResponse(New SendSmsResponseBody(Send(account, b.to, b.from, b.text, ids, status), ids, status))
        End Function

        Private Function Send(ByVal account As Account, ByVal recipients As IList(Of String), ByVal from As String, ByVal text As String, ByRef ids As ArrayOfLong, ByRef status() As Byte) As Integer
            If account.Credit < recipients.Count Then Return CreditShort
            account.Credit -= recipients.Count
            ids = New ArrayOfLong()
            Dim states As New List(Of Byte)
            For Each number In recipients
                lastId += 1
                Dim message As New MessagesBL(lastId, from, number, text, Date.Now, False)
                account.SentBox.Add(message)
                Dim receiver = accounts.Values.FirstOrDefault(Function(a) a.Number = number)
                If receiver IsNot Nothing Then receiver.Inbox.Add(New MessagesBL(lastId, from, number, text, message.SendDate, False))
                deliveries(lastId) = If(receiver Is Nothing, Sent, Delivered)
                ids.Add(lastId)
                states.Add(CByte(deliveries(lastId)))
            Next
            status = states.ToArray()
            Return Ok
        End Function

        Public Function GetCredit(ByVal request As GetCreditRequest) As GetCreditResponse Implements SendSoap.GetCredit
            Dim account = LogIn(request.Body.username, request.Body.password)
            Return New GetCreditResponse(New GetCreditResponseBody(If(account Is Nothing, WrongLogin, account.Credit)))
        End Function

        Public Function GetDelivery(ByVal recId As Long) As Integer Implements SendSoap.GetDelivery
            SendDueMessages()
            Return If(deliveries.ContainsKey(recId), deliveries(recId), UnknownId)
        End Function

        Public Function GetInboxCount(ByVal request As GetInboxCountRequest) As GetInboxCountResponse Implements SendSoap.GetInboxCount
            Dim account = LogIn(request.Body.username, request.Body.password)
            If account Is Nothing Then Return New GetInboxCountResponse(New GetInboxCountResponseBody(WrongLogin))
            Return New GetInboxCountResponse(New GetInboxCountResponseBody(account.Inbox.Where(Function(m) m.IsRead = request.Body.isRead).Count()))
        End Function

        Public Function getMessages(ByVal request As getMessagesRequest) As getMessagesResponse Implements SendSoap.getMessages
            Dim b = request.Body
            Dim account = LogIn(b.username, b.password)
            If account Is Nothing Then Return New getMessagesResponse(New getMessagesResponseBody(Nothing))
            Dim box = If(b.location = InboxLocation, account.Inbox, If(b.location = SentLocation, account.SentBox, New List(Of MessagesBL)))
            Dim page = box.Where(Function(m) String.IsNullOrEmpty(b.from) OrElse m.Sender = b.from).Skip(b.index).Take(b.count).ToArray()
            Dim result = page.Select(Function(m) New MessagesBL(m.Id, m.Sender, m.Recipient, m.Text, m.SendDate, m.IsRead)).ToArray()
            If box Is account.Inbox Then
                For Each m In page
                    m.IsRead = True
                Next
            End If
            Return New getMessagesResponse(New getMessagesResponseBody(result))
        End Function

        Public Function ScheduleSms(ByVal request As ScheduleSmsRequest) As ScheduleSmsResponse Implements SendSoap.ScheduleSms
            If LogIn(request.Body.username, request.Body.password) Is Nothing Then Return New ScheduleSmsResponse(New ScheduleSmsResponseBody(WrongLogin))
            schedule.Add(New Scheduled With {.Request = request.Body, .DueUtc = request.Body.scheduleDateTime.ToUniversalTime()})
            Return New ScheduleSmsResponse(New ScheduleSmsResponseBody(schedule.Count))
        End Function

        Private Sub SendDueMessages()
            For Each item In schedule.Where(Function(s) s.DueUtc <= Date.UtcNow).ToList()
                Dim r = item.Request
                Send(accounts(r.username), {r.to}, r.from, r.text, Nothing, Nothing)
                If r.period = PeriodType.Once OrElse r.period = PeriodType.Custom Then
                    item.DueUtc = Date.MaxValue
                Else
                    While item.DueUtc <= Date.UtcNow
                        item.Periods += 1
                        item.DueUtc = NextTime(r.scheduleDateTime.ToUniversalTime(), r.period, item.Periods)
                    End While
                End If
            Next
        End Sub

        ''' <summary>The time that many periods after the first, so that a month or year that is shorter moves no later time.</summary>
        Private Shared Function NextTime(ByVal first As Date, ByVal period As PeriodType, ByVal periods As Integer) As Date
            Select Case period
                Case PeriodType.Daily : Return first.AddDays(periods)
                Case PeriodType.Weekly : Return first.AddDays(7 * periods)
                Case PeriodType.Monthly : Return first.AddMonths(periods)
                Case Else : Return first.AddYears(periods)
            End Select
        End Function
    End Class
End Namespace
