''' <summary>Issue 4: the 程序设置 tab.</summary>
Public Class SettingsTests

    Private Shared Function 设置窗口() As Form1
        Db.清空()
        Dim f As Form1 = Ui.主窗口()
        f.TabControl1.SelectedTab = f.TabPage1程序设置
        Return f
    End Function

    <Fact>
    Public Sub StatsCodeHeaderFooterAndPictureAddressAreSavedAndComeBack()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   f.TextBox1程序设置_统计代码.Text = " 统计二 "
                   f.Button2程序设置_确定添加统计代码.PerformClick()
                   f.TextBox1程序设置_自定义博文头部.Text = "头部二"
                   f.Button2程序设置_自定义博文头部.PerformClick()
                   f.TextBox4程序设置_自定义尾部.Text = "尾部二"
                   f.Button3程序设置_自定义尾部.PerformClick()
                   f.TextBox1程序设置_自定义图片地址.Text = "http://img.example/a.jpg"
                   Ui.触发(f, "TextBox1程序设置_自定义图片地址_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                   Assert.Equal({"操作成功", "操作成功", "操作成功", "操作成功"}, Ui.消息.ToArray())
                   f.TextBox1程序设置_统计代码.Text = ""
                   f.TextBox1程序设置_自定义博文头部.Text = ""
                   f.TextBox4程序设置_自定义尾部.Text = ""
                   BlogToolUi.SettingsLoader.LoadStatsCodeSettings()
                   Assert.Equal({"统计二", "头部二", "尾部二"}, {f.TextBox1程序设置_统计代码.Text, f.TextBox1程序设置_自定义博文头部.Text, f.TextBox4程序设置_自定义尾部.Text})
                   Assert.Equal("http://img.example/a.jpg", Db.值("select 自定义图片地址 from 最后的"))
                   Dim 示例已开 As Boolean = False
                   Ui.对话框(GetType(统计代码示例)) = Sub(d)
                                                     示例已开 = True
                                                     CType(d, 统计代码示例).Button1.PerformClick()
                                                 End Sub
                   Ui.触发(f, "ShowStatCodeSample")
                   Assert.True(示例已开)
               End Sub)
    End Sub

    <Fact>
    Public Sub LinkKeywordsAreAddedEditedAndDeletedFromTheirMenu()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   BlogToolUi.SettingsLoader.LoadConnectionKeywords()
                   Dim 仍开着 As Boolean = False
                   Ui.对话框(GetType(连接关键字)) = Sub(d)
                                                    Dim k As 连接关键字 = d
                                                    k.TextBox2连接地址.Text = "http://a.example/"
                                                    k.Button1确定保存.PerformClick()
                                                    k.TextBox1关键字.Text = "淘宝"
                                                    k.TextBox2连接地址.Text = ""
                                                    k.Button1确定保存.PerformClick()
                                                    Assert.Equal("0", Db.值("select count(*) from 连接的关键字"))
                                                    k.TextBox2连接地址.Text = "http://www.taobao.com/"
                                                    k.Button1确定保存.PerformClick()
                                                    k.TextBox1关键字.Text = "天猫"
                                                    k.TextBox2连接地址.Text = "http://www.tmall.com/"
                                                    k.Button1确定保存.PerformClick()
                                                    仍开着 = k.Visible AndAlso k.TextBox1关键字.Text = "" AndAlso k.TextBox2连接地址.Text = ""
                                                End Sub
                   f.添加连接关键字ToolStripMenuItem.PerformClick()
                   Assert.True(仍开着)
                   Dim 网格 As DataGridView = f.DataGridView1程序配置_连接关键字
                   Assert.Equal({"淘宝", "天猫"}, 网格.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray())
                   网格.CurrentCell = 网格.Rows(0).Cells(2)
                   Ui.对话框(GetType(连接关键字)) = Sub(d)
                                                    Dim k As 连接关键字 = d
                                                    Assert.Equal("http://www.taobao.com/", k.TextBox2连接地址.Text)
                                                    k.TextBox1关键字.Text = "天猫"
                                                    k.Button1确定保存.PerformClick()
                                                    k.TextBox1关键字.Text = "淘宝网"
                                                    k.Button1确定保存.PerformClick()
                                                End Sub
                   f.修改选中关键字ToolStripMenuItem.PerformClick()
                   Assert.Equal({"已经存在此标签！"}, Ui.消息.ToArray())
                   Assert.Equal("淘宝网", 网格.Rows(0).Cells(2).Value)
                   网格.CurrentCell = 网格.Rows(1).Cells(2)
                   f.删除选中关键字ToolStripMenuItem.PerformClick()
                   Assert.Equal("淘宝网", Db.值("select group_concat(名称) from 连接的关键字"))
                   Ui.回答.Enqueue(DialogResult.Yes)
                   f.全部删除ToolStripMenuItem.PerformClick()
                   Assert.Equal("0", Db.值("select count(*) from 连接的关键字"))
               End Sub)
    End Sub

    <Fact>
    Public Sub KeywordsAreAddedWithEnterLoggedEditedAndDeleted()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Ui.对话框(GetType(关键字)) = Sub(d)
                                                 Dim k As 关键字 = d
                                                 k.Button1确定保存.PerformClick()
                                                 k.TextBox1关键字.Text = "连衣裙"
                                                 k.Button1确定保存.PerformClick()
                                                 k.TextBox1关键字.Text = "凉鞋"
                                                 Ui.触发(k, "TextBox1关键字_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                                             End Sub
                   f.ToolStripMenuItem17.PerformClick()
                   Assert.Equal({"关键字不能为空"}, Ui.消息.ToArray())
                   Dim 网格 As DataGridView = f.DataGridView1程序设置_关键字
                   Assert.Equal({"连衣裙", "凉鞋"}, 网格.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray())
                   Assert.Equal("2", Db.值("select count(*) from 日志 where 内容 like '%创建%'"))
                   网格.CurrentCell = 网格.Rows(1).Cells(2)
                   Dim 已关闭 As Boolean = False
                   Ui.对话框(GetType(关键字)) = Sub(d)
                                                 Dim k As 关键字 = d
                                                 Assert.Equal("凉鞋", k.TextBox1关键字.Text)
                                                 k.Button1确定保存.PerformClick()
                                                 已关闭 = Not k.Visible
                                             End Sub
                   f.ToolStripMenuItem18.PerformClick()
                   Assert.True(已关闭)
                   Assert.Equal("1", Db.值("select count(*) from 日志 where 内容 like '%修改ID为[" & CStr(网格.Rows(1).Cells(3).Value) & "%'"))
                   网格.CurrentCell = 网格.Rows(1).Cells(2)
                   f.ToolStripMenuItem19.PerformClick()
                   Assert.Equal("连衣裙", Db.值("select group_concat(名称) from 关键字"))
                   Ui.回答.Enqueue(DialogResult.No)
                   f.ToolStripMenuItem20.PerformClick()
                   Assert.Equal("1", Db.值("select count(*) from 关键字"))
                   Ui.回答.Enqueue(DialogResult.Yes)
                   f.ToolStripMenuItem20.PerformClick()
                   Assert.Equal("0", Db.值("select count(*) from 关键字"))
               End Sub)
    End Sub

    <Fact>
    Public Sub KeywordGrabSavesTheNewSuggestionsOfASeedWord()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   DataAccess.DatabaseHelper.ExecuteSql("insert into 关键字(名称) values('连衣裙')")
                   Ui.对话框(GetType(从搜索引擎抓取关键字)) = Sub(d)
                                                          Dim k As 从搜索引擎抓取关键字 = d
                                                          k.Button1抓取.PerformClick()
                                                          k.TextBox1关键字.Text = "连衣裙"
                                                          k.Button1抓取.PerformClick()
                                                      End Sub
                   f.从搜索引擎抓取关键字ToolStripMenuItem.PerformClick()
                   Assert.Equal({"请输入关键字！"}, Ui.消息.ToArray())
                   Assert.Equal({"连衣裙", "连衣裙夏季新款", "连衣裙长款", "雪纺连衣裙"}, f.DataGridView1程序设置_关键字.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub ProductsAreAddedEditedResetDeletedAndCleared()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Ui.对话框(GetType(添加产品)) = Sub(d)
                                                  Dim p As 添加产品 = d
                                                  p.Button1确定添加.PerformClick()
                                                  p.TextBox1产品名称.Text = "长裙"
                                                  p.Button1确定添加.PerformClick()
                                                  p.TextBox2单价.Text = "99"
                                                  p.Button1确定添加.PerformClick()
                                                  p.TextBox1产品购买地址.Text = "http://item.taobao.com/1"
                                                  p.TextBox4产品图片地址.Text = Path.Combine(Application.StartupPath, "goodsimg", "1.png")
                                                  p.Button1确定添加.PerformClick()
                                                  Assert.Equal("", p.TextBox1产品名称.Text)
                                                  p.TextBox1产品名称.Text = "凉鞋"
                                                  p.TextBox2单价.Text = "59"
                                                  p.TextBox1产品购买地址.Text = "http://item.taobao.com/2"
                                                  p.Button1确定添加.PerformClick()
                                              End Sub
                   f.Button2程序设置_添加产品.PerformClick()
                   Assert.Equal({"产品名称不能空！", "单价不能空！", "产品购买地址不能空！", "产品添加成功！", "产品添加成功！"}, Ui.消息.ToArray())
                   Dim 网格 As DataGridView = f.DataGridView1程序设置_产品管理
                   Assert.Equal({"长裙", "凉鞋"}, 网格.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Column1程序设置_产品管理_名称").Value)).ToArray())
                   网格.CurrentCell = 网格.Rows(1).Cells(1)
                   Ui.对话框(GetType(添加产品)) = Sub(d)
                                                  Dim p As 添加产品 = d
                                                  Assert.Equal("59", p.TextBox2单价.Text)
                                                  p.TextBox2单价.Text = "49"
                                                  p.Button1确定添加.PerformClick()
                                              End Sub
                   f.修改选中产品ToolStripMenuItem.PerformClick()
                   Assert.Equal("49", Db.值("select 单价 from 产品列表 where 名称='凉鞋'"))
                   Ui.对话框(GetType(添加产品)) = Sub(d)
                                                  Dim p As 添加产品 = d
                                                  p.Button1重置.PerformClick()
                                                  p.TextBox1产品名称.Text = "凉鞋二"
                                                  p.TextBox2单价.Text = "39"
                                                  p.TextBox1产品购买地址.Text = "http://item.taobao.com/3"
                                                  p.Button1确定添加.PerformClick()
                                              End Sub
                   f.修改选中产品ToolStripMenuItem.PerformClick()
                   Assert.Equal("3", Db.值("select count(*) from 产品列表"))
                   Directory.CreateDirectory(Path.Combine(Application.StartupPath, "goodsimg"))
                   File.WriteAllText(Path.Combine(Application.StartupPath, "goodsimg", "1.png"), "")
                   网格.CurrentCell = 网格.Rows(0).Cells(1)
                   Ui.回答.Enqueue(DialogResult.Yes)
                   f.删除选中产品ToolStripMenuItem.PerformClick()
                   Assert.Equal("0", Db.值("select count(*) from 产品列表 where 名称='长裙'"))
                   Assert.False(File.Exists(Path.Combine(Application.StartupPath, "goodsimg", "1.png")))
                   File.WriteAllText(Path.Combine(Application.StartupPath, "goodsimg", "2.png"), "")
                   Ui.回答.Enqueue(DialogResult.Yes)
                   f.全部清空产品ToolStripMenuItem.PerformClick()
                   Assert.Equal("0", Db.值("select count(*) from 产品列表"))
                   Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(Application.StartupPath, "goodsimg")))
                   Assert.Equal(0, 网格.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TaobaoImportStoresTheMatchingProductsAndTheirPictures()
        Ui.Run(Sub()
                   Dim f As Form1 = 设置窗口()
                   Ui.对话框(GetType(从淘宝导入)) = Sub(d)
                                                   Dim t As 从淘宝导入 = d
                                                   t.Button1导入.PerformClick()
                                                   t.TextBox1搜索词.Text = "连衣裙"
                                                   t.Button1导入.PerformClick()
                                               End Sub
                   f.Button2_程序设置_从淘宝导入.PerformClick()
                   Assert.Equal({"请输入搜索词！"}, Ui.消息.ToArray())
                   Dim 网格 As DataGridView = f.DataGridView1程序设置_产品管理
                   Assert.Equal({"雪纺连衣裙夏季新款", "碎花连衣裙长款"}, 网格.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Column1程序设置_产品管理_名称").Value)).ToArray())
                   Assert.Equal("http://item.taobao.com/item.htm?id=1001", 网格.Rows(0).Cells("big_linkurl").Value)
                   Assert.True(File.Exists(CStr(网格.Rows(1).Cells("c_linkurl").Value)))
               End Sub)
    End Sub
End Class
