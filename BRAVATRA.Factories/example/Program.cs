using System;
using BRAVATRA.Factories;

// Asks for the build mode, then lists the categories and members of a small member tree.
internal static class Program
{
    [STAThread]
    private static void Main()
    {
        using (GetBuildModeDialog dialog = new GetBuildModeDialog())
        {
            dialog.ShowDialog();
            Console.WriteLine("Mode: " + dialog.Mode);
        }

        MemberItemInfo type = new MemberItemInfo("Form1",
            new MemberItemInfo("Methods", new MemberItemInfo("Show"), new MemberItemInfo("Close")),
            new MemberItemInfo("Properties", new MemberItemInfo("Text")));
        MemberItemInfo ns = new MemberItemInfo("BRAVATRA.Factories",
            new MemberItemInfo("Classes", type), new MemberItemInfo("Enumerations", new MemberItemInfo("BuildMode")));
        NamespaceMemberItems namespaceItems = new NamespaceMemberItems(ns);
        Print(ns.Name, namespaceItems.GetAllCategory(), namespaceItems.GetMembers);
        TypeMemberItems typeItems = new TypeMemberItems(type);
        Print(type.Name, typeItems.GetAllCategory(), typeItems.GetMembers);
    }

    private static void Print(string name, string[] categories, Func<string, MemberItemInfo[]> getMembers)
    {
        Console.WriteLine(name);
        foreach (string category in categories)
        {
            Console.Write("  " + category + ":");
            foreach (MemberItemInfo member in getMembers(category))
                Console.Write(" " + member.Name);
            Console.WriteLine();
        }
    }
}
