' STAND-IN for the Token device SDK's link class (namespace IntegrationHub), which can't be had. Each
' instance is a link that connects at once; the one in-memory device behind them (Shared) keeps the
' open receipt (lines and payments), its Z and receipt numbers and its sections table, closes the
' receipt when it is paid in full and answers through the serial-in callback with a ReceiptInfo
' JSON (type 3), or type 9 for a basket it won't process (one whose ID it has already closed).
Namespace IntegrationHub
    Public Delegate Sub DeviceStateCallback(isConnected As Boolean, id As String)
    Public Delegate Sub SerialInCallback(type As Integer, value As String)

    Public Class POSCommunication
        Private Shared ReadOnly ornekler As New Dictionary(Of String, POSCommunication)
        Private Const seriNo As String = "TS00000001"
        Private durumcb As DeviceStateCallback
        Private serialcb As SerialInCallback
        Private bagli As Boolean = True
        Private ReadOnly kuyruk As New List(Of String)
        Private Shared ReadOnly kilit As New Object
        Private Shared acik As Basket
        Private Shared ReadOnly biten As New HashSet(Of String)
        Private Shared zNo As Integer = 1
        Private Shared receiptNo As Integer = 0
        Private Shared ReadOnly bolumler As New FiscalInfo With {.sections = New List(Of Section) From {
            New Section With {.sectionNo = 1, .taxPercent = 20, .name = "GENEL", .limit = 0, .type = 0},
            New Section With {.sectionNo = 2, .taxPercent = 1, .name = "GIDA", .limit = 0, .type = 0},
            New Section With {.sectionNo = 3, .taxPercent = 10, .name = "TEMEL GIDA", .limit = 0, .type = 0},
            New Section With {.sectionNo = 4, .taxPercent = 20, .name = "KIRTASIYE", .limit = 0, .type = 0},
            New Section With {.sectionNo = 5, .taxPercent = 10, .name = "ICECEK", .limit = 0, .type = 0},
            New Section With {.sectionNo = 6, .taxPercent = 10, .name = "YEMEK", .limit = 0, .type = 1},
            New Section With {.sectionNo = 7, .taxPercent = 0, .name = "MUAF", .limit = 0, .type = 0},
            New Section With {.sectionNo = 8, .taxPercent = 20, .name = "DIGER", .limit = 500000, .type = 0}}}

        Public Shared Function getInstance(name As String) As POSCommunication
            SyncLock ornekler
                If Not ornekler.ContainsKey(name) Then ornekler(name) = New POSCommunication
                Return ornekler(name)
            End SyncLock
        End Function

        ''' <summary>Registers the callback and reports the link state to it at once, on another thread.</summary>
        Public Sub setDeviceStateCallback(cb As DeviceStateCallback)
            durumcb = cb
            Dim durum = bagli
            Task.Run(Sub() cb(durum, seriNo))
        End Sub

        Public Sub setSerialInCallback(cb As SerialInCallback)
            serialcb = cb
        End Sub

        Public Sub reConnect()
            bagli = True
            SyncLock kilit
                For Each json In kuyruk
                    isle(json)
                Next
                kuyruk.Clear()
            End SyncLock
        End Sub

        ''' <summary>Drops the link: getInstance then gives a new one.</summary>
        Public Sub deleteCommunication()
            bagli = False
            SyncLock ornekler
                For Each ad In ornekler.Where(Function(o) o.Value Is Me).Select(Function(o) o.Key).ToList()
                    ornekler.Remove(ad)
                Next
            End SyncLock
            Dim cb = durumcb
            If cb IsNot Nothing Then Task.Run(Sub() cb(False, seriNo))
        End Sub

        ''' <summary>0 is the X30 model.</summary>
        Public Function getActiveDeviceIndex() As Integer
            Return 0
        End Function

        Public Function getFiscalInfo() As String
            Return Newtonsoft.Json.JsonConvert.SerializeObject(bolumler)
        End Function

        ''' <summary>1 when taken, 0 when there is no link (the basket waits for reConnect).</summary>
        Public Function sendBasket(json As String) As Integer
            SyncLock kilit
                If Not bagli Then
                    kuyruk.Add(json)
                    Return 0
                End If
                isle(json)
                Return 1
            End SyncLock
        End Function

        ''' <summary>Adds a payment to the open receipt, or voids it; 1 when taken.</summary>
        Public Function sendPayment(json As String) As Integer
            Dim odeme = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentItem)(json)
            SyncLock kilit
                If Not bagli OrElse acik Is Nothing Then Return 0
                If odeme.isVoid Then
                    acik = Nothing
                Else
                    acik.paymentItems.Add(odeme)
                    kapatmayiDene()
                End If
                Return 1
            End SyncLock
        End Function

        Private Sub isle(json As String)
            Dim sepet = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Basket)(json)
            If sepet.isVoid Then
                If acik IsNot Nothing AndAlso acik.basketID = sepet.basketID Then acik = Nothing
            ElseIf biten.Contains(sepet.basketID) Then
                cevap(9, "")
            Else
                acik = sepet
                kapatmayiDene()
            End If
        End Sub

        ''' <summary>Closes the open receipt when its payments cover its lines and tax-free amount.</summary>
        Private Sub kapatmayiDene()
            Dim odemeler = acik.paymentItems.Where(Function(p) Not p.isVoid).ToList()
            If odemeler.Sum(Function(p) p.amount) < acik.calculatePrice() + acik.taxFreeAmount Then Return
            receiptNo += 1
            biten.Add(acik.basketID)
            acik = Nothing
            Dim bilgi As New ReceiptInfo With {.status = 0, .message = "Belge tamamlandı", .zNo = zNo, .receiptNo = receiptNo,
                .paymentCount = odemeler.Count,
                .paymentItems = odemeler.Select(Function(p) New PaymentItemReceipt With {.type = p.type, .amount = p.amount}).ToList()}
            cevap(3, Newtonsoft.Json.JsonConvert.SerializeObject(bilgi))
        End Sub

        Private Sub cevap(tip As Integer, deger As String)
            Dim cb = serialcb
            If cb IsNot Nothing Then Task.Run(Sub() cb(tip, deger))
        End Sub
    End Class
End Namespace
