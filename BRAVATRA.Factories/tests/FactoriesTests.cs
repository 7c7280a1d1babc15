using System.Windows.Forms;
using BRAVATRA.Factories;
using Xunit;

public class GetBuildModeDialogTests
{
    private static BuildMode Choose(bool htmlOnly)
    {
        using (GetBuildModeDialog dialog = new GetBuildModeDialog())
        {
            dialog.Show();
            if (htmlOnly)
                ((RadioButton)dialog.Controls["rbHTMOnly"]).Checked = true;
            ((Button)dialog.Controls["button1"]).PerformClick();
            Assert.False(dialog.Visible);
            return dialog.Mode;
        }
    }

    [Fact]
    public void HtmlOnlyAndOkGiveHtmlOnly()
    {
        Assert.Equal(BuildMode.HTMLOnly, Choose(true));
    }

    [Fact]
    public void OkWithTheDefaultGivesHtmlAndChm()
    {
        Assert.Equal(BuildMode.HTMLAndCHM, Choose(false));
    }
}

public class MemberItemsTests
{
    private static readonly MemberItemInfo Tree = new MemberItemInfo("Form1",
        new MemberItemInfo("Methods", new MemberItemInfo("Show"), new MemberItemInfo("Close")),
        new MemberItemInfo("Events"),
        new MemberItemInfo("Methods", new MemberItemInfo("Hide")));

    [Fact]
    public void CategoriesKeepTheCollectionsOrderAndDuplicates()
    {
        string[] expected = { "Methods", "Events", "Methods" };
        Assert.Equal(expected, new TypeMemberItems(Tree).GetAllCategory());
        Assert.Equal(expected, new NamespaceMemberItems(Tree).GetAllCategory());
    }

    [Fact]
    public void MembersOfACategoryComeFromItsFirstMatch()
    {
        MemberItemInfo[] members = new TypeMemberItems(Tree).GetMembers("Methods");
        Assert.Equal(new[] { "Show", "Close" }, System.Array.ConvertAll(members, m => m.Name));
        Assert.Single(new NamespaceMemberItems(Tree).GetMembers("Methods"), m => m.Name == "Show");
    }

    [Fact]
    public void AMissingCategoryGivesNull()
    {
        Assert.Null(new TypeMemberItems(Tree).GetMembers("Fields"));
        Assert.Null(new NamespaceMemberItems(Tree).GetMembers("Fields"));
    }
}
