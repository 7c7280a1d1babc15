/*
 * Gives the same category view as NamespaceMemberItems, but over a type's MemberItemInfo node.
 * Direct sub-items are categories: GetAllCategory lists their names, and GetMembers returns the
 * sub-items of whatever Find returns, or null.
 */
using System.Collections.Generic;
using System.Linq;

namespace BRAVATRA.Factories
{
    public class TypeMemberItems
    {
        private MemberItemInfo _typeInfo = null;

        public TypeMemberItems(MemberItemInfo typeInfo)
        {
            // Must not be null, because both methods dereference it without a check.
            _typeInfo = typeInfo;
        }

        public MemberItemInfo[] GetMembers(string category)
        {
            MemberItemInfo categoryItem = _typeInfo.Find(category);
            if (categoryItem != null)
                return categoryItem.GetAllSubItem();
            else
                return null;
        }

        public string[] GetAllCategory()
        {
            List<string> items = new List<string>();
            foreach (MemberItemInfo info in _typeInfo.GetSubItemsCollection())
            {
                items.Add(info.Name);
            }

            return items.ToArray();
        }
    }
}
