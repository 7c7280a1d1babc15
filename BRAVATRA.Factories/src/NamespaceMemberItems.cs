/*
 * Treats one MemberItemInfo node as a set of categories, which are its direct sub-items.
 * GetAllCategory returns their names in collection order. GetMembers passes the category to Find
 * and returns that item's full sub-item array, or null when Find yields nothing.
 */
using System.Collections.Generic;
using System.Linq;

namespace BRAVATRA.Factories
{
    public class NamespaceMemberItems
    {
        private MemberItemInfo _namespaceInfo = null;

        public NamespaceMemberItems(MemberItemInfo namespaceInfo)
        {
            // Must not be null, because both methods call into it without a check.
            _namespaceInfo = namespaceInfo;
        }

        public MemberItemInfo[] GetMembers(string category)
        {
            MemberItemInfo categoryItem = _namespaceInfo.Find(category);
            if (categoryItem != null)
                return categoryItem.GetAllSubItem();
            else
                return null;
        }

        public string[] GetAllCategory()
        {
            List<string> items = new List<string>();
            foreach (MemberItemInfo info in _namespaceInfo.GetSubItemsCollection())
            {
                items.Add(info.Name);
            }

            return items.ToArray();
        }
    }
}
