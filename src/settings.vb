''' <summary>
''' Shows and changes the default currency stored in the settingz table. Loading fills currName with
''' currency names, shows a notice, then reads the stored default into the box. The update button
''' writes the box text back after a Yes/No prompt and then calls currency.setDefaults.
''' </summary>
Public Class settings

    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cotrolsfill.fillcombo("currencyName", "currency", currName, "", "", "", "", "", "", "", "", "", "")
        Dim notify1 = "* تغيير العملة الافتراضية يجب ان يتم قبل بداية تسعير البضائع لمرة واحدة"
        Dim notify2 = "* في حالة تغيير العملة الافتراضية أثناء ادخال البيانات الرجاء مراجعة أسعار البيع و تعديلها الى العملة الجديدة "
        notify.Text = "* العملة الافتراضية هي العملة الأساسية التي يتم بها تسعير البضاعة و يتم تحويلها الى العملات الأخرى عند البيع" & vbNewLine & notify1 & vbNewLine & notify2

        showIt()
    End Sub

    Private Sub showIt()

        Try

            Dim readCurr As New SqlClient.SqlCommand
            readCurr.Connection = connect.Con
            readCurr.CommandText = "select  defaultCurrency from  settingz"
            connect.Open_Con()
            ' The scalar is the first column of the first row. A stored NULL leaves the box text
            ' unchanged.
            If Not IsDBNull(readCurr.ExecuteScalar) Then
                currName.Text = readCurr.ExecuteScalar()
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub updateCurr()

        Try

            Dim updateCurr As New SqlClient.SqlCommand
            Dim checkCurr As New SqlClient.SqlCommand
            Dim message = "سيترتب على تغيير العملة الافتراضية اعتبار جميع الأسعار بالعملة الجديدة مما سيحدث ارباك في نوع العملة الرجاء مشاورة  المدير العام"
            updateCurr.Connection = connect.Con
            checkCurr.Connection = connect.Con
            checkCurr.CommandText = "select count(*) from settingz"

            ' If any row exists, every row's defaultCurrency is updated. With zero rows, a single
            ' row is inserted, and the insert lists no columns.
            If checkCurr.ExecuteScalar <> 0 Then
                updateCurr.CommandText = "update settingz set defaultCurrency=@currName"

            Else : updateCurr.CommandText = "insert into settingz values(@currName)"

            End If
            updateCurr.Parameters.AddWithValue("@currName", currName.Text)

            Dim answer As Int64
            answer = MsgBox(message, MsgBoxStyle.YesNo, "worning")
            ' The command is built before asking. Answering No discards it and writes nothing.
            If answer = MsgBoxResult.Yes Then
                connect.Open_Con()
                updateCurr.ExecuteNonQuery()
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub currUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles currUp.Click
        updateCurr()
        ' This runs whether or not the change was confirmed or succeeded, because updateCurr
        ' handles its own errors.
        currency.setDefaults()
    End Sub

    Private Sub exitFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitFrom.Click
        Me.Close()
    End Sub
End Class
