''' <summary>
''' Serves both adding and editing: the caller sets 修改 and 产品id before the form loads, and Load
''' reads them once to decide whether to fill the fields.
''' </summary>
Public Class 添加产品
    Public 修改 As Boolean = False
    Public 名称 As String = ""
    Public 单价 As String = ""
    Public 优惠 As String = ""
    Public 图片 As String = ""
    Public 购买地址 As String = ""
    ''' <summary>
    ''' Turned into a number with Val wherever it is used, so "12" gives 12 and a non-numeric value
    ''' gives 0.
    ''' </summary>
    Public 产品id As String = ""
    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks name, price and purchase link in that order; the first empty one gets focus and stops
    ''' the save, while the discounted price and image address may stay empty.
    ''' </summary>
    Private Sub Button1确定添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定添加.Click
        Try
            If TextBox1产品名称.Text.Trim = "" Then
                MsgBox("产品名称不能空！")
                TextBox1产品名称.Focus()
                Exit Sub
            End If
            If TextBox2单价.Text.Trim = "" Then
                MsgBox("单价不能空！")
                TextBox2单价.Focus()
                Exit Sub
            End If
            If TextBox1产品购买地址.Text.Trim = "" Then
                MsgBox("产品购买地址不能空！")
                TextBox1产品购买地址.Focus()
                Exit Sub
            End If
            If 修改 = False Then
                ' Each value has single quotes doubled so it stays inside its SQL string literal;
                ' if 执行 returns False, nothing is shown and the fields are kept.
                If DataAccess.DatabaseHelper.执行("insert into 产品列表(名称,单价,优惠,图片,购买地址) values('" + Me.TextBox1产品名称.Text.Trim.Replace("'", "''") + "','" + Me.TextBox2单价.Text.Trim.Replace("'", "''") + "','" + Me.TextBox3优惠单价.Text.Trim.Replace("'", "''") + "','" + Me.TextBox4产品图片地址.Text.Trim.Replace("'", "''") + "','" + Me.TextBox1产品购买地址.Text.Trim.Replace("'", "''") + "')") Then
                    MsgBox("产品添加成功！")
                    ' After an insert the form stays open and is cleared for the next product.
                    Me.TextBox1产品名称.Text = ""
                    Me.TextBox2单价.Text = ""
                    Me.TextBox3优惠单价.Text = ""
                    Me.TextBox4产品图片地址.Text = ""
                    Me.TextBox1产品购买地址.Text = ""
                    Me.TextBox1产品名称.Focus()
                End If
            Else
                If DataAccess.DatabaseHelper.执行("update 产品列表 set 名称='" + Me.TextBox1产品名称.Text.Trim.Replace("'", "''") + "',单价='" + Me.TextBox2单价.Text.Trim.Replace("'", "''") + "',优惠='" + Me.TextBox3优惠单价.Text.Trim.Replace("'", "''") + "',图片='" + Me.TextBox4产品图片地址.Text.Trim.Replace("'", "''") + "',购买地址='" + Me.TextBox1产品购买地址.Text.Trim.Replace("'", "''") + "' where id=" & Val(Me.产品id)) Then
                    ' An edit closes the form once the update succeeds.
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Also clears 修改, so the next save inserts a new row instead of updating 产品id's row.
    ''' </summary>
    Private Sub Button1重置_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1重置.Click
        Try
            Me.TextBox1产品名称.Text = ""
            Me.TextBox2单价.Text = ""
            Me.TextBox3优惠单价.Text = ""
            Me.TextBox4产品图片地址.Text = ""
            Me.TextBox1产品购买地址.Text = ""
            Me.修改 = False
            Me.TextBox1产品名称.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 添加产品_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.修改 = True And Me.产品id <> "" Then
                ' Rows(0) expects a matching row; if none exists, the exception is caught and the
                ' fields stay blank.
                Dim dt As DataTable = DataAccess.DatabaseHelper.提取("select * from 产品列表 where id=" & Val(Me.产品id))
                Me.TextBox1产品名称.Text = dt.Rows(0).Item("名称")
                Me.TextBox2单价.Text = dt.Rows(0).Item("单价")
                Me.TextBox3优惠单价.Text = dt.Rows(0).Item("优惠")
                Me.TextBox4产品图片地址.Text = dt.Rows(0).Item("图片")
                Me.TextBox1产品购买地址.Text = dt.Rows(0).Item("购买地址")
                Me.Button1确定添加.Text = "确定修改"
                ' WaitOnLoad is set on this picture box, so loading the image blocks until it
                ' finishes.
                Me.PictureBox1修改产品图片.ImageLocation = dt.Rows(0).Item("图片")
                Me.PictureBox1修改产品图片.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
