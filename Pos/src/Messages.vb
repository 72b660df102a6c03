''' <summary>
''' STAND-IN for the program's hidden-string table, whose text is not recovered. Every member
''' returns its own name, so the code that reads the table runs; no real value is put here.
''' </summary>
Public NotInheritable Class Messages
    ''' <summary>
    ''' Each member returns its own name as text, so cw() gives "cw". OkcTerminal returns this for a
    ''' successful BeginSale, and GetBankList accepts it as a success status.
    ''' </summary>
    Public Shared Function cw() As String
        Return NameOf(cw)
    End Function
    Public Shared Function ht() As String
        Return NameOf(ht)
    End Function
    Public Shared Function hx() As String
        Return NameOf(hx)
    End Function
    Public Shared Function jc() As String
        Return NameOf(jc)
    End Function
    Public Shared Function os() As String
        Return NameOf(os)
    End Function
    Public Shared Function ot() As String
        Return NameOf(ot)
    End Function
    Public Shared Function ou() As String
        Return NameOf(ou)
    End Function
    ''' <summary>
    ''' Field separator within rows and between header lines, VAT rates and version parts.
    ''' MakePayment's cash branch keeps only the text before the first occurrence.
    ''' </summary>
    Public Shared Function px() As String
        Return NameOf(px)
    End Function
    ''' <summary>
    ''' MakePayment maps a currency text equal to this to currency ID 0.
    ''' </summary>
    Public Shared Function qz() As String
        Return NameOf(qz)
    End Function
    ''' <summary>
    ''' Row separator in the currency, bank and section listings. GetFoodBankList joins its entries
    ''' with it.
    ''' </summary>
    Public Shared Function rc() As String
        Return NameOf(rc)
    End Function
    ''' <summary>
    ''' Starting value of cevap and of the text accumulators. It is also the replacement for xd() in
    ''' every Replace call, and MakePayment treats a currency equal to it like qz().
    ''' </summary>
    Public Shared Function sn() As String
        Return NameOf(sn)
    End Function
    Public Shared Function sp() As String
        Return NameOf(sp)
    End Function
    Public Shared Function uh() As String
        Return NameOf(uh)
    End Function
    Public Shared Function ui() As String
        Return NameOf(ui)
    End Function
    Public Shared Function uj() As String
        Return NameOf(uj)
    End Function
    Public Shared Function uk() As String
        Return NameOf(uk)
    End Function
    Public Shared Function ul() As String
        Return NameOf(ul)
    End Function
    Public Shared Function um() As String
        Return NameOf(um)
    End Function
    Public Shared Function un() As String
        Return NameOf(un)
    End Function
    Public Shared Function uo() As String
        Return NameOf(uo)
    End Function
    Public Shared Function up() As String
        Return NameOf(up)
    End Function
    Public Shared Function uq() As String
        Return NameOf(uq)
    End Function
    Public Shared Function ur() As String
        Return NameOf(ur)
    End Function
    Public Shared Function us() As String
        Return NameOf(us)
    End Function
    Public Shared Function ut() As String
        Return NameOf(ut)
    End Function
    Public Shared Function uu() As String
        Return NameOf(uu)
    End Function
    Public Shared Function uv() As String
        Return NameOf(uv)
    End Function
    Public Shared Function uw() As String
        Return NameOf(uw)
    End Function
    Public Shared Function ux() As String
        Return NameOf(ux)
    End Function
    Public Shared Function uy() As String
        Return NameOf(uy)
    End Function
    Public Shared Function uz() As String
        Return NameOf(uz)
    End Function
    Public Shared Function va() As String
        Return NameOf(va)
    End Function
    Public Shared Function vb() As String
        Return NameOf(vb)
    End Function
    Public Shared Function vc() As String
        Return NameOf(vc)
    End Function
    Public Shared Function vd() As String
        Return NameOf(vd)
    End Function
    Public Shared Function ve() As String
        Return NameOf(ve)
    End Function
    Public Shared Function vf() As String
        Return NameOf(vf)
    End Function
    Public Shared Function vg() As String
        Return NameOf(vg)
    End Function
    Public Shared Function vh() As String
        Return NameOf(vh)
    End Function
    Public Shared Function vi() As String
        Return NameOf(vi)
    End Function
    Public Shared Function vj() As String
        Return NameOf(vj)
    End Function
    Public Shared Function vk() As String
        Return NameOf(vk)
    End Function
    Public Shared Function vl() As String
        Return NameOf(vl)
    End Function
    Public Shared Function vm() As String
        Return NameOf(vm)
    End Function
    Public Shared Function vn() As String
        Return NameOf(vn)
    End Function
    Public Shared Function vo() As String
        Return NameOf(vo)
    End Function
    Public Shared Function vp() As String
        Return NameOf(vp)
    End Function
    Public Shared Function vq() As String
        Return NameOf(vq)
    End Function
    Public Shared Function vr() As String
        Return NameOf(vr)
    End Function
    Public Shared Function vs() As String
        Return NameOf(vs)
    End Function
    Public Shared Function vt() As String
        Return NameOf(vt)
    End Function
    Public Shared Function vu() As String
        Return NameOf(vu)
    End Function
    Public Shared Function vv() As String
        Return NameOf(vv)
    End Function
    Public Shared Function vw() As String
        Return NameOf(vw)
    End Function
    Public Shared Function vx() As String
        Return NameOf(vx)
    End Function
    Public Shared Function vy() As String
        Return NameOf(vy)
    End Function
    Public Shared Function vz() As String
        Return NameOf(vz)
    End Function
    Public Shared Function wa() As String
        Return NameOf(wa)
    End Function
    Public Shared Function wb() As String
        Return NameOf(wb)
    End Function
    Public Shared Function wc() As String
        Return NameOf(wc)
    End Function
    Public Shared Function wd() As String
        Return NameOf(wd)
    End Function
    Public Shared Function we() As String
        Return NameOf(we)
    End Function
    Public Shared Function wf() As String
        Return NameOf(wf)
    End Function
    Public Shared Function wg() As String
        Return NameOf(wg)
    End Function
    Public Shared Function wh() As String
        Return NameOf(wh)
    End Function
    Public Shared Function wi() As String
        Return NameOf(wi)
    End Function
    Public Shared Function wj() As String
        Return NameOf(wj)
    End Function
    Public Shared Function wk() As String
        Return NameOf(wk)
    End Function
    Public Shared Function wl() As String
        Return NameOf(wl)
    End Function
    Public Shared Function wm() As String
        Return NameOf(wm)
    End Function
    Public Shared Function wn() As String
        Return NameOf(wn)
    End Function
    Public Shared Function wo() As String
        Return NameOf(wo)
    End Function
    Public Shared Function wp() As String
        Return NameOf(wp)
    End Function
    Public Shared Function wq() As String
        Return NameOf(wq)
    End Function
    Public Shared Function wr() As String
        Return NameOf(wr)
    End Function
    Public Shared Function ws() As String
        Return NameOf(ws)
    End Function
    Public Shared Function wt() As String
        Return NameOf(wt)
    End Function
    Public Shared Function wu() As String
        Return NameOf(wu)
    End Function
    Public Shared Function wv() As String
        Return NameOf(wv)
    End Function
    Public Shared Function ww() As String
        Return NameOf(ww)
    End Function
    ''' <summary>
    ''' GetBankList accepts this alongside cw() as a success status before building rows.
    ''' </summary>
    Public Shared Function wx() As String
        Return NameOf(wx)
    End Function
    Public Shared Function wy() As String
        Return NameOf(wy)
    End Function
    Public Shared Function wz() As String
        Return NameOf(wz)
    End Function
    ''' <summary>
    ''' Stripped from currency, bank, section and header text before it is returned.
    ''' </summary>
    Public Shared Function xd() As String
        Return NameOf(xd)
    End Function
    ''' <summary>
    ''' Text of the line PrintInfoLine prints, which MakePayment prints before every payment.
    ''' </summary>
    Public Shared Function xe() As String
        Return NameOf(xe)
    End Function
    ''' <summary>
    ''' Passed to setCashier in SetCashier together with the new password.
    ''' </summary>
    Public Shared Function xf() As String
        Return NameOf(xf)
    End Function
    ''' <summary>
    ''' Label shared by all four receipt adjustments.
    ''' </summary>
    Public Shared Function xg() As String
        Return NameOf(xg)
    End Function
    ''' <summary>
    ''' Sent by PayByCash. MakePayment's branch for it pays with payment type 1 and uses this text
    ''' as the item label.
    ''' </summary>
    Public Shared Function xh() As String
        Return NameOf(xh)
    End Function
    ''' <summary>
    ''' Sent by PayByCredit. It selects MakePayment's card branch, which prints the items, then
    ''' polls every 100 ms.
    ''' </summary>
    Public Shared Function xi() As String
        Return NameOf(xi)
    End Function
    ''' <summary>
    ''' When a card or food-card payment start returns this text, MakePayment returns it at once
    ''' without polling.
    ''' </summary>
    Public Shared Function xj() As String
        Return NameOf(xj)
    End Function
    ''' <summary>
    ''' Returned by MakePayment on receipt status 3 or when polling runs past the payment timeout.
    ''' </summary>
    Public Shared Function xk() As String
        Return NameOf(xk)
    End Function
    ''' <summary>
    ''' Sent by PayByOtherType. It selects the branch that pays with payment type 5.
    ''' </summary>
    Public Shared Function xl() As String
        Return NameOf(xl)
    End Function
    ''' <summary>
    ''' Sent by PayByFoodCard. It selects the food-card branch, which always uses currency ID 7 and
    ''' polls once a second.
    ''' </summary>
    Public Shared Function xm() As String
        Return NameOf(xm)
    End Function
    ''' <summary>
    ''' Label passed to the food-card payment call.
    ''' </summary>
    Public Shared Function xn() As String
        Return NameOf(xn)
    End Function
    ''' <summary>
    ''' Sent by PayByPaymentTypeTwelve. It selects the branch that pays with payment type 2 and
    ''' label xp().
    ''' </summary>
    Public Shared Function xo() As String
        Return NameOf(xo)
    End Function
    Public Shared Function xp() As String
        Return NameOf(xp)
    End Function
    ''' <summary>
    ''' Appended to an OdemeTipi that matches none of the MakePayment branches.
    ''' </summary>
    Public Shared Function xq() As String
        Return NameOf(xq)
    End Function
    ''' <summary>
    ''' Returned by every Unsupported member of OkcTerminal.
    ''' </summary>
    Public Shared Function xr() As String
        Return NameOf(xr)
    End Function
    ''' <summary>
    ''' Sent by PayByDebitCard. Because it equals none of xh(), xi(), xl(), xm() or xo(),
    ''' MakePayment returns it followed by xq().
    ''' </summary>
    Public Shared Function xs() As String
        Return NameOf(xs)
    End Function
    ''' <summary>
    ''' xt() to xz() are sent by the PayByPaymentType Five to Eleven members and reach MakePayment's
    ''' final Else in the same way.
    ''' </summary>
    Public Shared Function xt() As String
        Return NameOf(xt)
    End Function
    Public Shared Function xu() As String
        Return NameOf(xu)
    End Function
    Public Shared Function xv() As String
        Return NameOf(xv)
    End Function
    Public Shared Function xw() As String
        Return NameOf(xw)
    End Function
    Public Shared Function xx() As String
        Return NameOf(xx)
    End Function
    Public Shared Function xy() As String
        Return NameOf(xy)
    End Function
    Public Shared Function xz() As String
        Return NameOf(xz)
    End Function
    ''' <summary>
    ''' GetStatusText returns this for any Durum.
    ''' </summary>
    Public Shared Function ya() As String
        Return NameOf(ya)
    End Function
    ''' <summary>
    ''' Description for currency ID 1 in SetCurrencyRates. yc() and yd() serve IDs 2 and 3.
    ''' </summary>
    Public Shared Function yb() As String
        Return NameOf(yb)
    End Function
    Public Shared Function yc() As String
        Return NameOf(yc)
    End Function
    Public Shared Function yd() As String
        Return NameOf(yd)
    End Function
    ''' <summary>
    ''' Prefix of the card callback's failure text, followed by the numeric status, for example ye()
    ''' then "12".
    ''' </summary>
    Public Shared Function ye() As String
        Return NameOf(ye)
    End Function
End Class
