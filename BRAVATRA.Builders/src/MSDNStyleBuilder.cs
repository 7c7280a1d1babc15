/*
 * Handles img elements while generating HTML pages and hands every other element to the base
 * builder. An image is copied from the folder passed as xmlFile into HtmlFileDirectory, and its
 * markup is kept, only when its src resolves inside both folders. Otherwise the tag is dropped
 * from the output.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml;
using BRAVATRA.Factories;

namespace BRAVATRA.Builders
{
    public class MSDNStyleBuilder : MSDNStyleCHMDocumentBuilder
    {
        public MSDNStyleBuilder(IGetData data, IInteract interact)
            : base(data, interact)
        {
        }

        protected override string GetTag(XmlElement elem, string xmlFile)
        {
            switch (elem.Name)
            {
                case "img":
                    {
                        StringBuilder sb = new StringBuilder();
                        string srcFile = elem.GetAttribute("src");

                        // Both folders are checked because the file is read under one and written
                        // under the other.
                        if (!string.IsNullOrEmpty(srcFile) && IsWithinFolder(xmlFile, srcFile) && IsWithinFolder(HtmlFileDirectory, srcFile))
                        {
                            // Passing true overwrites an image already in the output folder.
                            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(xmlFile + "\\" + srcFile,HtmlFileDirectory + "\\" + srcFile, true);

                            sb.Append(elem.OuterXml);
                        }

                        // An empty or rejected src yields an empty string, so the img tag
                        // disappears.
                        return sb.ToString();
                    }
                default:
                    {
                        return base.GetTag(elem, xmlFile);
                    }
            }
        }

        private static bool IsWithinFolder(string folder, string relativePath)
        {
            // The trailing separator keeps "C:\docs" from matching "C:\docs2\a.png" as a prefix.
            string root = Path.GetFullPath(folder + "\\");
            if (!root.EndsWith(Path.DirectorySeparatorChar.ToString()))
            {
                root += Path.DirectorySeparatorChar;
            }
            // GetFullPath resolves "..", so a src climbing out of the folder fails the prefix
            // test. A web address or other src with a colon inside has no full path here, so it
            // is taken as outside the folder.
            string full;
            try { full = Path.GetFullPath(folder + "\\" + relativePath); }
            catch (NotSupportedException) { return false; }
            return full.StartsWith(root, StringComparison.OrdinalIgnoreCase);
        }
    }
}
