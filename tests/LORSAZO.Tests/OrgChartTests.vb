Imports System.ComponentModel
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraDiagram
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' The org chart: the company's units with their heads, drawn as a tree of boxes from the server's chart list.
''' </summary>
<Collection("Server")>
Public Class OrgChartTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    <Fact>
    Public Sub OrgChart_DrawsABoxPerHeadedUnitJoinedToTheHeadAbove()
        Dim companyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim uid = PublicMdl.CurrentUser.UserId
        Using s As New WCFServiceProvider
            ' Each call saves a new unit under the given parent (0 for the top one), with -1 as
            ' the new id, and returns the id from OUSave, which the later units use as their
            ' ParentId.
            Dim unit = Function(Name As String, ParentId As Integer) s.channel.OUSave(New OU With {.OUId = -1, .CompanyId = companyId, .OUName = Name, .ParentId = ParentId, .IsActive = True}, uid)
            Dim top = unit("Head Office", 0)
            Dim finance = unit("Finance", top)
            Dim accounts = unit("Accounts", finance)
            Dim payables = unit("Payables", accounts)
            Dim hr = unit("Human Resources", top)
            ' Builds a head-of-unit assignment for a user, with RoleId 1; all four heads are then
            ' saved in a single UserRoleOUSave call.
            Dim head = Function(OUId As Integer, UserId As Integer, Name As String) New UserRoleOU With {.OUId = OUId, .UserId = UserId, .UserName = Name, .RoleId = 1, .IsHeadOfOU = True}
            ' Accounts has no head: the head of Payables reports to the head of Finance.
            s.channel.UserRoleOUSave(New BindingList(Of UserRoleOU) From {head(top, uid, "admin"), head(finance, 501, "Sara"), head(payables, 502, "Omar"), head(hr, 503, "Huda")}, uid)
        End Using
        FormsHelper.OpenForm("OrgChartFrm", "")
        Dim frm = PublicMdl.MDIForm.MdiChildren.OfType(Of OrgChartFrm)().Single()
        Using w As New DialogWatcher
            ' The refresh loads the chart from the server and is expected to leave the watcher's
            ' Closed list empty.
            frm.btnRefresh.PerformClick()
            Assert.Empty(w.Closed)
        End Using
        Dim items = frm.DiagramControl1.Items
        ' A box's text is the Content of its shapes joined by "/", for example "Finance/Sara" for
        ' a unit and its head.
        Dim texts = Function(box As DiagramItem) String.Join("/", CType(box, DiagramContainer).Items.OfType(Of DiagramShape)().Select(Function(x) x.Content))
        ' The top head is expected as "Administrator" even though it was saved with the name
        ' "admin", so the box doesn't show the UserName sent here.
        Dim expected = {"Finance/Sara", "Head Office/Administrator", "Human Resources/Huda", "Payables/Omar"}
        ' Other tests save units in the same company, so only boxes whose text is in expected are
        ' kept, keyed by that text.
        Dim boxes = items.OfType(Of DiagramContainer)().Where(Function(b) expected.Contains(texts(b))).ToDictionary(Function(b) texts(b))
        Assert.Equal(expected, boxes.Keys.OrderBy(Function(x) x))
        ' Accounts has no head, so it must have no box at all.
        Assert.DoesNotContain(items.OfType(Of DiagramContainer)(), Function(b) texts(b).StartsWith("Accounts/"))
        ' Only connectors that end at one of the kept boxes count; each is written as "begin >
        ' end" and the list is sorted, so the comparison doesn't depend on drawing order.
        Dim links = items.OfType(Of DiagramConnector)().Where(Function(c) boxes.ContainsValue(CType(c.EndItem, DiagramContainer))).Select(Function(c) texts(c.BeginItem) & " > " & texts(c.EndItem)).OrderBy(Function(x) x)
        Assert.Equal({"Finance/Sara > Payables/Omar", "Head Office/Administrator > Finance/Sara", "Head Office/Administrator > Human Resources/Huda"}, links)
        Assert.All(items.OfType(Of DiagramConnector)(), Sub(c) Assert.Equal(ConnectorType.Straight, c.Type))
        ' Y grows downward, so Payables must start below the bottom edge of Finance: a level
        ' lower, not beside it.
        Assert.True(boxes("Payables/Omar").Position.Y > boxes("Finance/Sara").Position.Y + boxes("Finance/Sara").Size.Height)
        frm.Close()
    End Sub

    <Fact>
    Public Sub OrgChart_AChangedLayoutOptionLaysTheChartOutAgainWithIt()
        Dim companyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim uid = PublicMdl.CurrentUser.UserId
        ' The Single lookups in at need each name on exactly one box, so these names must differ
        ' from those left by earlier runs.
        Dim board = Ui.Unique("Board"), sales = Ui.Unique("Sales"), audit = Ui.Unique("Audit")
        Using s As New WCFServiceProvider
            Dim unit = Function(Name As String, ParentId As Integer) s.channel.OUSave(New OU With {.OUId = -1, .CompanyId = companyId, .OUName = Name, .ParentId = ParentId, .IsActive = True}, uid)
            Dim top = unit(board, 0)
            Dim head = Function(OUId As Integer, UserId As Integer, Name As String) New UserRoleOU With {.OUId = OUId, .UserId = UserId, .UserName = Name, .RoleId = 1, .IsHeadOfOU = True}
            s.channel.UserRoleOUSave(New BindingList(Of UserRoleOU) From {head(top, 601, "Nadia"), head(unit(sales, top), 602, "Karim"), head(unit(audit, top), 603, "Laila")}, uid)
        End Using
        FormsHelper.OpenForm("OrgChartFrm", "")
        Dim frm = PublicMdl.MDIForm.MdiChildren.OfType(Of OrgChartFrm)().Single()
        frm.btnRefresh.PerformClick()
        ' Gives the position of the box whose shapes include the given unit name; Single throws
        ' when there is no such box or more than one.
        Dim at = Function(Unit As String) frm.DiagramControl1.Items.OfType(Of DiagramContainer)().Single(Function(b) b.Items.OfType(Of DiagramShape)().Any(Function(x) x.Content = Unit)).Position
        ' Under the layout in force before the change, the head is not above its first
        ' subordinate.
        Assert.NotEqual(at(sales).X, at(board).X)
        ' Near puts the head above its first subordinate instead of above the middle of them.
        CType(frm.Controls.Find("grpTreeAlignment", True).Single(), DevExpress.XtraEditors.RadioGroup).EditValue = Alignment.Near
        ' No refresh is pressed in between, so this holds only if changing the option lays the
        ' chart out again by itself.
        Assert.Equal(at(sales).X, at(board).X)
        ' One level: the subordinates tip over into a column instead of standing side by side.
        CType(frm.Controls.Find("txtTreeLevelCount", True).Single(), DevExpress.XtraEditors.SpinEdit).Value = 1
        ' With one level, Sales and Audit share an X and Audit sits lower, one under the other.
        Assert.Equal(at(sales).X, at(audit).X)
        Assert.True(at(audit).Y > at(sales).Y)
        frm.Close()
    End Sub

End Class
