/*
 * Extends the MSDN-style CHM document builder by handling three custom XML tags during HTML
 * generation and passing every other element to the base GetTag. The img and file tags copy the
 * referenced file into HtmlFileDirectory, then emit the original img markup or an anchor link. The
 * localize tag outputs the child that matches the current culture.
 */
using System;
using System.IO;
using System.Text;
using System.Xml;
using BRAVATRA.Factories;
using System.Threading;

namespace BRAVATRA.Builders {
    public class DefaultBuilder: MSDNStyleCHMDocumentBuilder {
        public DefaultBuilder(IGetData data, IInteract interact)
            : base(data, interact) { }

        protected override string GetTag(XmlElement elem, string xmlFile) {
            switch (elem.Name) {
                case "img":
                    StringBuilder sb_img = new StringBuilder();

                    string imgsrc = elem.GetAttribute("src");
                    if (!String.IsNullOrEmpty(imgsrc)) {
                        try {
                            // The copy runs only if src resolves inside both roots. Any copy
                            // failure is ignored, including an existing target, since overwrite is
                            // false. The element is still emitted either way.
                            if (IsWithin(xmlFile, imgsrc) && IsWithin(HtmlFileDirectory, imgsrc))
                                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(xmlFile + "\\" + imgsrc, HtmlFileDirectory + "\\" + imgsrc, false);
                        } catch { }

                        sb_img.Append(elem.OuterXml);
                    }

                    return sb_img.ToString();
                case "file":
                    StringBuilder sb_file = new StringBuilder();

                    string filesrc = elem.GetAttribute("src");
                    if (!String.IsNullOrEmpty(filesrc)) {
                        try {
                            if (IsWithin(xmlFile, filesrc) && IsWithin(HtmlFileDirectory, filesrc))
                                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(xmlFile + "\\" + filesrc, HtmlFileDirectory + "\\" + filesrc, false);
                        } catch { }
                        sb_file.AppendFormat("<a href='{0}'>{1}</a>", filesrc, GetInnerTags(elem, xmlFile));
                    }

                    return sb_file.ToString();
                case "localize":
                    // The parent culture of "de-DE" is "de", so a <de> child is chosen. If there
                    // is no match, the first child node is used instead.
                    XmlNodeList list = elem.GetElementsByTagName(Thread.CurrentThread.CurrentCulture.Parent.Name);
                    if (list.Count > 0) {
                        return GetInnerTags(list[0] as XmlElement, xmlFile);
                    } else {
                        if (elem.ChildNodes.Count> 0)
                            return GetInnerTags(elem.ChildNodes[0] as XmlElement, xmlFile);
                    }
                    
                    return "";
                default:
                    return base.GetTag(elem, xmlFile);
            }
        }

        /// <summary>
        /// Both paths are resolved to full form, and the root keeps a trailing separator. For
        /// example, "C:\out" plus "..\x.png" becomes "C:\x.png", which does not start with
        /// "C:\out\", so the result is false.
        /// </summary>
        private static bool IsWithin(string baseDir, string relative) {
            string root = Path.GetFullPath(baseDir + "\\");
            string full = Path.GetFullPath(baseDir + "\\" + relative);
            return full.StartsWith(root, StringComparison.OrdinalIgnoreCase);
        }
    }
}
