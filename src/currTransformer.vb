''' <summary>
''' The form converts an amount between two currencies picked from combo boxes and shows the outcome
''' as an Arabic sentence, and it also opens other screens inside the main MDI window. On load, both
''' amount boxes are set to zero, both currency lists are filled, and the result sentence is built
''' once. The convert button reads the amount from curr1 and passes it to currency.CuConverter with
''' the two selected currency texts. It writes the returned value into curr2 and rebuilds the
''' sentence through resShow.
''' </summary>
Public Class currTransformer
    '--------------------------------------------تحميلالفورم-------------------------------------------------
    Private Sub currTransformer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '----------------------------------------------------------------
            '               تفريغ قيمة العملة
            '----------------------------------------------------------------       
            curr1.Text = 0
            curr2.Text = 0
            '----------------------------------------------------------------
            '               تعبئة قائمة العملات
            '----------------------------------------------------------------   
            cotrolsfill.fillcombo("currencyName", "currency", curr11, "", "", "", "", "", "", "", "", "", "")
            ' Both lists are filled with identical arguments, so the source and target offer the
            ' same choices.
            cotrolsfill.fillcombo("currencyName", "currency", curr12, "", "", "", "", "", "", "", "", "", "")
            '----------------------------------------------------------------
            '               عرض النتيجة
            '----------------------------------------------------------------
            Call resShow()
        Catch ex As Exception
            ' Any failure while filling the lists or building the sentence is only reported, and
            ' the form still opens with whatever was set before the error.
            MsgBox(ex.Message)
        End Try
    End Sub
    '--------------------------------------------عرضالنتيجة-------------------------------------------------
    Private Sub resShow()
        ' The raw texts are joined, so the sentence shows whatever is typed in curr1 even before
        ' converting; for example, 5, A, 0 and B give "5 من A  يساوي 0 من B", with two spaces
        ' before يساوي.
        res.Text = curr1.Text & " من " & curr11.Text & "  يساوي " & curr2.Text & " من " & curr12.Text
    End Sub
    '--------------------------------------------تحويلالعملة-------------------------------------------------
    Private Sub convertNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles convertNow.Click
        ' CDbl reads the amount using the current culture and throws InvalidCastException on empty
        ' or non-numeric text. On such input a message is shown and neither curr2 nor res is
        ' updated.
        Dim amount As Double
        Try
            amount = CDbl(curr1.Text)
        Catch ex As InvalidCastException
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' The currencies are passed by their displayed text rather than by index; only the CDbl
        ' step sits inside the Try, so an exception from CuConverter is not handled here.
        curr2.Text = currency.CuConverter(amount, curr11.Text, curr12.Text)
        ' The sentence is rebuilt only after curr2 holds the new value, so it shows the converted
        ' amount.
        Call resShow()
    End Sub
    '--------------------------------------------اغلاقالفورم-------------------------------------------------
    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
    '---------------------------------------------------------------------------------------
    '           فتح حركة المشتريات
    '---------------------------------------------------------------------------------------
    Private Sub purTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles purTrans.LinkClicked
        ' Setting MdiParent before Show makes the form open inside main's client area; the
        ' project's default form instance is used rather than a new one.
        purTransaction.MdiParent = main
        purTransaction.Show()
    End Sub
    '---------------------------------------------------------------------------------------
    '           فتح حركة المبيعات
    '---------------------------------------------------------------------------------------
    Private Sub salesTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles salesTrans.LinkClicked
        salesTransaction.MdiParent = main
        salesTransaction.Show()
    End Sub
    '---------------------------------------------------------------------------------------
    '           فتح حالة الخزنة
    '---------------------------------------------------------------------------------------
    Private Sub deskState_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles deskState.LinkClicked
        cashDisk.MdiParent = main
        cashDisk.Show()
    End Sub
    '----------------------------------------------------------------------------------------
    '          فتح شاشة العملات
    '----------------------------------------------------------------------------------------
    Private Sub currList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles currList.LinkClicked
        currencyList.MdiParent = main
        currencyList.Show()
    End Sub
    '----------------------------------------------------------------------------------------
    '          فتح شاشة عمليات الخزينة
    '----------------------------------------------------------------------------------------
    Private Sub deskTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles deskTrans.LinkClicked
        cashTrans.MdiParent = main
        cashTrans.Show()
    End Sub
    ''' <summary>
    ''' The spending screen is opened the same way as the other linked screens.
    ''' </summary>
    Private Sub spentTrans_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles spentTrans.LinkClicked
        spentTransaction.MdiParent = main
        spentTransaction.Show()
    End Sub
End Class
