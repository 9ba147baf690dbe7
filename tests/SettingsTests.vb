''' <summary>The 程序设置 tab.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' Like the post tests' helper, this empties and reseeds the database but selects the settings
    ''' tab.
    ''' </summary>
    Private Shared Function 设置窗口() As Form1
        Db.清空()
        Dim f As Form1 = Ui.主窗口()
        f.TabControl1.SelectedTab = f.TabPage1程序设置
        Return f
    End Function

    <Fact>
    Public Sub StatsCodeHeaderFooterAndPictureAddressAreSaved()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   ' The padding is expected to be trimmed, since the stored value checked below
                   ' is "统计二".
                   f.TextBox1程序设置_统计代码.Text = " 统计二 "
                   f.Button2程序设置_确定添加统计代码.PerformClick()
                   f.TextBox1程序设置_自定义博文头部.Text = "头部二"
                   f.Button2程序设置_自定义博文头部.PerformClick()
                   f.TextBox4程序设置_自定义尾部.Text = "尾部二"
                   f.Button3程序设置_自定义尾部.PerformClick()
                   f.TextBox1程序设置_自定义图片地址.Text = "http://img.example/a.jpg"
                   ' The picture address is saved on Enter in its text box, so the KeyPress
                   ' handler is called with an Enter key.
                   Ui.触发(f, "TextBox1程序设置_自定义图片地址_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                   ' Each of the four saves is expected to answer "操作成功".
                   Assert.Equal({"操作成功", "操作成功", "操作成功", "操作成功"}, Ui.消息.ToArray())
                   ' 清空 seeds 最后的 with the 一 values; the query must now read the new values from
                   ' that table.
                   Assert.Equal("统计二|头部二|尾部二|http://img.example/a.jpg", Db.值("select concat(统计代码,'|',博客的头部,'|',博客的尾部,'|',自定义图片地址) from 最后的"))
                   Dim 示例已开 As Boolean = False
                   ' The flag shows that the sample dialog actually opened modally; its handler
                   ' then closes it with Button1.
                   Ui.对话框(GetType(统计代码示例)) = Sub(d)
                                                     示例已开 = True
                                                     CType(d, 统计代码示例).Button1.PerformClick()
                                                 End Sub
                   ' ShowStatCodeSample is called directly, with a Nothing sender and empty
                   ' arguments.
                   Ui.触发(f, "ShowStatCodeSample")
                   Assert.True(示例已开)
               End Sub)
    End Sub

    <Fact>
    Public Sub LinkKeywordsAreAddedAndAnEmptyPairIsRefused()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Dim 仍开着 As Boolean = False
                   Ui.对话框(GetType(连接关键字)) = Sub(d)
                                                    Dim k As 连接关键字 = d
                                                    ' An address without a keyword, and then a keyword
                                                    ' without an address, are both refused; the count of
                                                    ' 0 checks that neither was stored.
                                                    k.TextBox2连接地址.Text = "http://a.example/"
                                                    k.Button1确定保存.PerformClick()
                                                    k.TextBox1关键字.Text = "淘宝"
                                                    k.TextBox2连接地址.Text = ""
                                                    k.Button1确定保存.PerformClick()
                                                    Assert.Equal("0", Db.值("select count(*) from 连接的关键字"))
                                                    ' Both valid pairs are saved from the same dialog.
                                                    ' After each save it stays visible with empty
                                                    ' fields, which is what 仍开着 records.
                                                    k.TextBox2连接地址.Text = "http://www.taobao.com/"
                                                    k.Button1确定保存.PerformClick()
                                                    k.TextBox1关键字.Text = "天猫"
                                                    k.TextBox2连接地址.Text = "http://www.tmall.com/"
                                                    k.Button1确定保存.PerformClick()
                                                    仍开着 = k.Visible AndAlso k.TextBox1关键字.Text = "" AndAlso k.TextBox2连接地址.Text = ""
                                                End Sub
                   ' The menu item opens the 连接关键字 dialog that the handler above drives.
                   f.添加连接关键字ToolStripMenuItem.PerformClick()
                   Assert.True(仍开着)
                   ' Ordering by 连接关键字id gives the pairs in insertion order.
                   Assert.Equal("淘宝 http://www.taobao.com/,天猫 http://www.tmall.com/", Db.值("select group_concat(concat(名称,' ',连接地址) order by 连接关键字id) from 连接的关键字"))
                   ' Editing keeps the name and changes the address; another pair's name is refused.
                   Dim 编辑 As New 连接关键字 With {.是否修改 = True, .连接关键字id = CInt(Db.值("select min(连接关键字id) from 连接的关键字")), .Keyword = "淘宝", .地址 = "http://www.taobao.com/"}
                   编辑.Show()
                   编辑.TextBox1关键字.Text = "天猫"
                   编辑.Button1确定保存.PerformClick()
                   编辑.TextBox1关键字.Text = "淘宝"
                   编辑.TextBox2连接地址.Text = "http://s.taobao.com/"
                   编辑.Button1确定保存.PerformClick()
                   ' The refused empty pairs and every successful save showed no message box; the
                   ' only one comes from the rename to the other pair's name, 天猫.
                   Assert.Equal({"已经存在此标签！"}, Ui.消息.ToArray())
                   ' Saving under the row's own name is not treated as a duplicate: the first row
                   ' keeps 淘宝 with its new address, and 天猫 is unchanged.
                   Assert.Equal("淘宝 http://s.taobao.com/,天猫 http://www.tmall.com/", Db.值("select group_concat(concat(名称,' ',连接地址) order by 连接关键字id) from 连接的关键字"))
               End Sub)
    End Sub

    <Fact>
    Public Sub KeywordsAreAddedWithEnterAndLogged()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Ui.对话框(GetType(关键字)) = Sub(d)
                                                 Dim k As 关键字 = d
                                                 ' The empty save gives "关键字不能为空", the only message
                                                 ' this test expects.
                                                 k.Button1确定保存.PerformClick()
                                                 k.TextBox1关键字.Text = "连衣裙"
                                                 k.Button1确定保存.PerformClick()
                                                 k.TextBox1关键字.Text = "凉鞋"
                                                 ' Enter in the keyword box is expected to save just
                                                 ' as the button does.
                                                 Ui.触发(k, "TextBox1关键字_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                                             End Sub
                   ' This menu item opens the 关键字 dialog driven above.
                   f.ToolStripMenuItem17.PerformClick()
                   Assert.Equal({"关键字不能为空"}, Ui.消息.ToArray())
                   Assert.Equal("连衣裙,凉鞋", Db.值("select group_concat(名称 order by 关键字id) from 关键字"))
                   ' Each keyword created is expected to write one 日志 row containing 创建, and the
                   ' refused empty one none.
                   Assert.Equal("2", Db.值("select count(*) from 日志 where 内容 like '%创建%'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub KeywordGrabSavesTheNewSuggestionsOfASeedWord()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   ' The seed word is already stored, so only 3 of the 4 suggestions expected from
                   ' the grab are new.
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 关键字(名称) values('连衣裙')")
                   Dim 结果 As String = ""
                   Ui.对话框(GetType(从搜索引擎抓取关键字)) = Sub(d)
                                                          Dim k As 从搜索引擎抓取关键字 = d
                                                          ' Grabbing with no keyword gives the first message,
                                                          ' "请输入关键字！".
                                                          k.Button1抓取.PerformClick()
                                                          k.TextBox1关键字.Text = "连衣裙"
                                                          k.Button1抓取.PerformClick()
                                                          结果 = k.Label2.Text
                                                      End Sub
                   f.从搜索引擎抓取关键字ToolStripMenuItem.PerformClick()
                   Assert.Equal("请输入关键字！", Ui.消息(0))
                   ' Label2 reports the count grabbed and the count added: 4 − 1 existing = 3.
                   Assert.Equal("抓取到4个关键字，新增3个", 结果)
                   ' Ordered by id, the seed comes first and the three new suggestions follow.
                   Assert.Equal("连衣裙,连衣裙夏季新款,连衣裙长款,雪纺连衣裙", Db.值("select group_concat(名称 order by 关键字id) from 关键字"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ProductsAreAddedAfterTheirRequiredFieldsAreRefusedInOrder()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Ui.对话框(GetType(添加产品)) = Sub(d)
                                                  Dim p As 添加产品 = d
                                                  ' Each click adds one more field, so the required
                                                  ' fields are refused one at a time in this order:
                                                  ' name, price, purchase address.
                                                  p.Button1确定添加.PerformClick()
                                                  p.TextBox1产品名称.Text = "长裙"
                                                  p.Button1确定添加.PerformClick()
                                                  p.TextBox2单价.Text = "99"
                                                  p.Button1确定添加.PerformClick()
                                                  p.TextBox1产品购买地址.Text = "http://item.taobao.com/1"
                                                  p.Button1确定添加.PerformClick()
                                                  ' A successful add empties the name box.
                                                  Assert.Equal("", p.TextBox1产品名称.Text)
                                              End Sub
                   f.Button2程序设置_添加产品.PerformClick()
                   ' Take(4) checks only the first four messages; any later message is ignored.
                   Assert.Equal({"产品名称不能空！", "单价不能空！", "产品购买地址不能空！", "产品添加成功！"}, Ui.消息.Take(4).ToArray())
                   Assert.Equal("长裙|99|http://item.taobao.com/1", Db.值("select concat(名称,'|',单价,'|',购买地址) from 产品列表"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TaobaoImportStoresTheMatchingProductsAndTheirPictures()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Ui.对话框(GetType(从淘宝导入)) = Sub(d)
                                                   Dim t As 从淘宝导入 = d
                                                   ' An import with no search word gives the first
                                                   ' message, "请输入搜索词！".
                                                   t.Button1导入.PerformClick()
                                                   t.TextBox1搜索词.Text = "连衣裙"
                                                   t.Button1导入.PerformClick()
                                               End Sub
                   f.Button2_程序设置_从淘宝导入.PerformClick()
                   Assert.Equal("请输入搜索词！", Ui.消息(0))
                   ' Ordering by id gives the products in the order the import stored them.
                   Dim 产品 As DataTable = Db.行("select * from 产品列表 order by id")
                   Assert.Equal({"雪纺连衣裙夏季新款", "碎花连衣裙长款"}, 产品.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("名称"))).ToArray())
                   ' The price is expected as text with two decimals, next to the item's address.
                   Assert.Equal({"89.00", "http://item.taobao.com/item.htm?id=1001"}, {产品.Rows(0)("单价"), 产品.Rows(0)("购买地址")})
                   ' 图片 must hold the path of a picture file that the import wrote to disk.
                   Assert.True(File.Exists(CStr(产品.Rows(1)("图片"))))
               End Sub)
    End Sub
End Class
