Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Namespace DateCalculators
    Partial Public Class MainForm
        Inherits Form

        ''' <summary>
        ''' Holds the request text for the connection being served. It is reset to Nothing for each
        ''' accepted socket and then grows by one decoded chunk per Receive. VB string concatenation
        ''' treats Nothing as empty, so the first chunk becomes the whole value.
        ''' </summary>
        Dim data As String = Nothing
        ''' <summary>
        ''' A single 1024-byte buffer (upper bound 1023) is reused for every Receive. A request
        ''' longer than 1024 bytes arrives over several passes of the inner loop and is joined in
        ''' data.
        ''' </summary>
        Dim bytes() As Byte = New Byte(1023) {}
        ''' <summary>
        ''' Port 11000 on every IPv4 interface. Nothing binds to it until MainForm_Shown.
        ''' </summary>
        Dim localEndPoint As New IPEndPoint(IPAddress.Any, 11000)

        ''' <summary>
        ''' Created with the form. Bind and Listen are called in MainForm_Shown, and Accept is
        ''' called on the listener thread.
        ''' </summary>
        Dim listener As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)


        Sub New()

            ' This call is required by the designer.
            InitializeComponent()

        End Sub

        ''' <summary>
        ''' End stops the whole process. A Thread is a foreground thread unless marked otherwise, so
        ''' without End the endless accept loop would keep the process alive after the window
        ''' closes.
        ''' </summary>
        Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
            End
        End Sub

        ''' <summary>
        ''' Bind throws a SocketException here if port 11000 is already taken. The OS may cap the
        ''' requested backlog of 100000 at its own maximum.
        ''' </summary>
        Private Sub MainForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
            listener.Bind(localEndPoint)
            listener.Listen(100000)

            ' Accept and Receive block, so the loop runs on its own thread to keep the UI thread
            ' responsive.
            Dim listenerThread As New Threading.Thread(Sub() ListenForRequests())
            listenerThread.Start()
        End Sub

        ''' <summary>
        ''' Serves one client at a time: accept, read until the terminator, pass the whole text to
        ''' Mitatec.__KodCalistir, send back its result, then close. The outer Do has no exit, so
        ''' this Function never returns.
        ''' </summary>
        Function ListenForRequests()

            ' Seeded from Messages.xn() and replaced by the reply of each request.
            Dim sonmesaj As String = Localization.Messages.xn()
            Do
                Try
                    ' Blocks until a client connects. Later clients wait in the backlog until this
                    ' one is finished.
                    Dim handler As Socket = listener.Accept()
                    data = Nothing
                    Do
                        Dim bytesReceived As Integer = handler.Receive(bytes)
                        ' The client closed before the terminator: drop it and wait for the next one.
                        If bytesReceived = 0 Then handler.Close() : Exit Try
                        data += Encoding.UTF8.GetString(bytes, 0, bytesReceived)
                        ' Each pass logs all text gathered so far, so a request split over three
                        ' chunks produces three growing log lines.
                        Mitatec.logla(Localization.Messages.zt() & data)
                        ' The search runs on the joined text, not on the last chunk. A terminator
                        ' split across two Receive calls is therefore still found.
                        If data.IndexOf(Localization.Messages.zu()) > -1 Then
                            Exit Do
                        End If
                    Loop
                    ' The full text is passed on, including the terminator and anything received
                    ' after it.
                    sonmesaj = Mitatec.__KodCalistir(data)
                    Mitatec.logla(Localization.Messages.zv() & sonmesaj)
                    ' The reply is UTF-8 with no terminator added. Shutdown followed by Close is
                    ' what tells the client the reply is complete.
                    Dim msg As Byte() = Encoding.UTF8.GetBytes(sonmesaj)
                    handler.Send(msg)
                    handler.Shutdown(SocketShutdown.Both)
                    handler.Close()
                    ' Forces a full garbage collection after every served request.
                    GC.Collect()
                Catch ex As Exception
                    ' Any exception from accepting, reading, processing or sending is logged, and
                    ' the loop then returns to Accept.
                    Mitatec.logla(Localization.Messages.zw() & ex.Message)
                End Try
            Loop
        End Function

        ''' <summary>
        ''' Load fires before Shown, so yazarkasa is set before the listener thread can pass any
        ''' request to Mitatec.
        ''' </summary>
        Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            Mitatec.yazarkasa = New CashRegisterClient
        End Sub

    End Class
End Namespace
