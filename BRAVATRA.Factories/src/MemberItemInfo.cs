using System.Collections.Generic;

namespace BRAVATRA.Factories
{
    /// <summary>
    /// A named node of a member tree: a namespace or type holds categories, a category holds its
    /// members.
    /// </summary>
    public class MemberItemInfo
    {
        private readonly List<MemberItemInfo> _subItems;

        public MemberItemInfo(string name, params MemberItemInfo[] subItems)
        {
            Name = name;
            _subItems = new List<MemberItemInfo>(subItems);
        }

        public string Name { get; private set; }

        /// <summary>
        /// The first direct sub-item with this name, or null.
        /// </summary>
        public MemberItemInfo Find(string name)
        {
            return _subItems.Find(item => item.Name == name);
        }

        public MemberItemInfo[] GetAllSubItem()
        {
            return _subItems.ToArray();
        }

        public IEnumerable<MemberItemInfo> GetSubItemsCollection()
        {
            return _subItems;
        }
    }
}
