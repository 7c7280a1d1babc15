/*
 * Renders img elements by copying their src file from the xmlFile folder into HtmlFileDirectory,
 * overwriting any existing copy, and returning the element's XML unchanged. All other tags go to
 * the base builder.
 */
using System.Linq;
using System.Xml;
using BRAVATRA.Factories;

namespace PRIDEBEX.Builders
{
    public class MSDNStyleBuilder : MSDNStyleDocumentBuilder
    {

        public MSDNStyleBuilder(IGetData data,IInteract interact) : base(data,interact)
        {
        }

        protected override string GetTag( XmlElement elem, string xmlFile)
        {
            switch(elem.Name)
            {
                case "img":
                    {                        
                        System.Text.StringBuilder sb = new System.Text.StringBuilder();
                        string srcFile =elem.GetAttribute("src");
                        // The same relative src must stay inside both folders, so a path like
                        // "..\pic.png" is not copied, though the tag is still written.
                        if (!string.IsNullOrEmpty(srcFile) && IsWithinDirectory(xmlFile, srcFile) && IsWithinDirectory(HtmlFileDirectory, srcFile))
                        {
                            try
                            {
                                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(xmlFile + "\\" + srcFile, HtmlFileDirectory + "\\" + srcFile, true);
                            }
                            finally 
                            {
                            
                            }
                        }
                        // The original markup is emitted whether or not the copy ran.
                        sb.Append(elem.OuterXml);
                        return sb.ToString();
                    }
            }
             return base.GetTag(elem,xmlFile);
        }

        private static bool IsWithinDirectory(string baseDirectory, string relativePath)
        {
            // The trailing separator stops a sibling such as "C:\docs2\x" from matching root
            // "C:\docs\".
            string root = System.IO.Path.GetFullPath(baseDirectory + "\\");
            // A web address or other src with a colon inside has no full path here, so it is
            // taken as outside the folder.
            string full;
            try { full = System.IO.Path.GetFullPath(baseDirectory + "\\" + relativePath); }
            catch (System.NotSupportedException) { return false; }
            // Case is ignored, so "C:\Docs\a.png" counts as inside "c:\docs".
            return full.StartsWith(root, System.StringComparison.OrdinalIgnoreCase);
        }
    }
}
