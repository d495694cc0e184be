Imports db
Imports main
Imports Xunit

''' <summary>
''' The ads page and the ad editor as the main window opens them, on ads the test stores; a timer
''' answers each dialog the page asks.
''' </summary>
Public Class adsTests
    Inherits pageTests

    ''' <summary>
    ''' Stores the ads names in that order, active, and opens the ads page on them.
    ''' </summary>
    Private Shared Function OpenAds(email As String, ParamArray names As String()) As frmMain
        Dim col As New db_ads.collection(email)
        For i = 0 To names.Length - 1
            col.SaveFile(New db_ads.item With {.name = names(i), .index = i, .active = True, .ads = New List(Of String) From {names(i) & " for sale"}})
        Next
        Dim f = mainTests.OpenMain(email)
        f.btnAds.PerformClick()
        mainTests.WaitFor(Function() f.frmAds IsNot Nothing AndAlso f.frmAds.lv.Items.Count = names.Length AndAlso f.frmAds.btnRefresh.Enabled)
        Return f
    End Function

    <Fact>
    Sub AdsListSavesStateOrderNoteAndGroup()
        Dim col As New db_ads.collection("a11@example.com")
        Dim group = New db_groupads.collection("a11@example.com").SaveFile(New db_groupads.item("Vehicles", 0))
        Using f = OpenAds("a11@example.com", "Car", "Bike")
            Dim bike = f.frmAds.lv.Items(1).Name
            f.frmAds.lv.Items(1).Selected = True
            f.frmAds.btnMoveUp.PerformClick()
            f.frmAds.btnActiveDeactive.PerformClick()
            mainTests.WaitFor(Function() Not col.GetFile(bike, True).active)
            Reply(Of dlg.frmInputBox)("call Bob")
            f.frmAds.btnEditNote.PerformClick()
            mainTests.WaitFor(Function() col.GetFile(bike, True).note = "call Bob")
            Reply(Of dlg.frmInputBox)(choice:=1)
            f.frmAds.btnManageGroup.PerformClick()
            mainTests.WaitFor(Function() col.GetFile(bike, True).group = group.key)
            ' The new order is saved when the page gives way to another, one already open too.
            f.btnReport.PerformClick()
            mainTests.WaitFor(Function() col.GetFile(bike, True).index = 0)
            Assert.Equal({"Bike", "Car"}, col.GetListOfData().OrderBy(Function(a) a.index).Select(Function(a) a.name))
        End Using
    End Sub

    <Fact>
    Sub AdsListDuplicatesDeletesAndClears()
        Dim email = "a11b@example.com"
        Using f = OpenAds(email, "Car")
            Dim car = f.frmAds.lv.Items(0).Name
            Dim schedules As New db_schedule.collection(email)
            Dim morning = schedules.SaveFile(New db_schedule.item With {.name = "Morning", .ads = New List(Of String) From {car}, .target = New List(Of String) From {"t1"}})
            ' A deleted ad leaves the schedules only while the schedule page is open.
            f.btnSchedule.PerformClick()
            mainTests.WaitFor(Function() f.frmSchedule IsNot Nothing AndAlso f.frmSchedule.Tag Is Nothing)
            f.btnAds.PerformClick()
            f.frmAds.lv.Items(0).Selected = True
            Reply(Of dlg.frmMsgBox)()
            f.frmAds.btnDuplicate.PerformClick()
            mainTests.WaitFor(Function() f.frmAds.lv.Items.Count = 2 AndAlso f.frmAds.btnRefresh.Enabled)
            Assert.Equal("Copy of Car", f.frmAds.lv.Items(1).SubItems(1).Text)
            ' Deleting an ad that no schedule holds leaves the open schedule page following its files.
            f.frmAds.lv.SelectedItems.Clear()
            f.frmAds.lv.Items(1).Selected = True
            Reply(Of dlg.frmMsgBox)()
            f.frmAds.btnDelete.PerformClick()
            mainTests.WaitFor(Function() f.frmAds.lv.Items.Count = 1 AndAlso f.frmAds.btnRefresh.Enabled)
            schedules.SaveFile(New db_schedule.item With {.name = "Evening", .target = New List(Of String) From {"t1"}})
            mainTests.WaitFor(Function() f.frmSchedule.lv.Items.Count = 2)
            f.frmAds.lv.Items(0).Selected = True
            Reply(Of dlg.frmMsgBox)()
            f.frmAds.btnDelete.PerformClick()
            mainTests.WaitFor(Function() f.frmSchedule Is Nothing)
            Assert.Empty(If(schedules.GetFile(morning.key, True).ads, New List(Of String)))
            Assert.False(New db_ads.collection(email).IsExists(car))
            Reply(Of dlg.frmMsgBox)()
            f.frmAds.btnClearAll.PerformClick()
            mainTests.WaitFor(Function() f.frmAds.lv.Items.Count = 0)
            Assert.Equal(0, New db_ads.collection(email).GetFileCount())
        End Using
    End Sub

    <Fact>
    Sub EditorSavesANewAdThatEditLoadsAndDeleteRemoves()
        Dim col As New db_ads.collection("a12@example.com")
        Using f = OpenAds("a12@example.com")
            f.frmAds.btnAddNew.PerformClick()
            mainTests.WaitFor(Function() f.frmAdsEditor IsNot Nothing AndAlso f.frmAdsEditor.Tag Is Nothing)
            Dim ed = f.frmAdsEditor
            ed.txtTitle.Text = "Car"
            ed.txtPrice.Text = "1500"
            ed.txtAds.Text = "Car for sale"
            ed.txtBump.Text = "still here"
            ed.btnSetActiveInactive.PerformClick()
            Reply(Of dlg.frmInputBox)("call Bob")
            ed.btnEditNote.PerformClick()
            ' The picture as the first slot takes it once it is chosen.
            Dim png = IO.Path.GetTempFileName()
            Using b As New Bitmap(2, 3)
                b.Save(png, Imaging.ImageFormat.Png)
            End Using
            ed.p1.Tag = gen.general.generalFunc.SavePictureToDB(png, "a12@example.com")
            ed.btnSave.PerformClick()
            mainTests.WaitFor(Function() ed.key IsNot Nothing AndAlso f.frmAds.lv.Items.Count = 1)
            Dim saved = col.GetFile(ed.key, True)
            Assert.Equal({"Car", "1,500.00", "Car for sale", "still here", "call Bob"}, {saved.name, saved.price, saved.ads.Single(), saved.bumptext.Single(), saved.note})
            Assert.False(saved.active)

            ed.btnCancel.PerformClick()
            f.frmAds.lv.Items(0).Selected = True
            f.frmAds.btnEdit.PerformClick()
            mainTests.WaitFor(Function() f.frmAdsEditor IsNot ed AndAlso f.frmAdsEditor.btnDelete.Enabled)
            Assert.Equal({"Car", "Car for sale", "Set Active"}, {f.frmAdsEditor.txtTitle.Text, f.frmAdsEditor.txtAds.Text, f.frmAdsEditor.btnSetActiveInactive.Text})
            Assert.Equal(New Size(2, 3), f.frmAdsEditor.p1.BackgroundImage.Size)
            Reply(Of dlg.frmMsgBox)()
            f.frmAdsEditor.btnDelete.PerformClick()
            mainTests.WaitFor(Function() f.frmAds.lv.Items.Count = 0 AndAlso f.ActiveMdiChild Is f.frmAds)
            Assert.False(col.IsExists(saved.key))
        End Using
    End Sub
End Class
