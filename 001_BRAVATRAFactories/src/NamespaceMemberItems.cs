using System.Collections.Generic;
using System.Linq;

namespace BRAVATRA.Factories
{
    public class NamespaceMemberItems
    {
        private MemberItemInfo _typeInfo = null;

        public NamespaceMemberItems(MemberItemInfo typeInfo)
        {
            _typeInfo = typeInfo;
        }

        /// <summary>
        /// Returns null, not an empty array, when the category is not found, so callers must check
        /// before iterating.
        /// </summary>
        public MemberItemInfo[] GetMembers(string category)
        {
            MemberItemInfo esiItem = _typeInfo.Find(category);
            if (esiItem != null)
                return esiItem.GetAllSubItem();
            else
                return null;
        }

        /// <summary>
        /// Names keep the collection's order, and duplicates are kept.
        /// </summary>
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
