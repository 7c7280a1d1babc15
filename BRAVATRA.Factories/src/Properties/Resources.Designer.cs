using System;

namespace BRAVATRA.Factories.Properties
{
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        private static global::System.Globalization.CultureInfo resourceCulture;

        internal Resources()
        {
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (object.ReferenceEquals(resourceMan, null))
                {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("BRAVATRA.Factories.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture
        {
            get
            {
                return resourceCulture;
            }
            set
            {
                resourceCulture = value;
            }
        }

        internal static string E
        {
            get
            {
                return ResourceManager.GetString("E", resourceCulture);
            }
        }

        internal static string Extension
        {
            get
            {
                return ResourceManager.GetString("Extension", resourceCulture);
            }
        }

        internal static string F
        {
            get
            {
                return ResourceManager.GetString("F", resourceCulture);
            }
        }

        internal static string M
        {
            get
            {
                return ResourceManager.GetString("M", resourceCulture);
            }
        }

        internal static string P
        {
            get
            {
                return ResourceManager.GetString("P", resourceCulture);
            }
        }

        internal static string strAlterDoc
        {
            get
            {
                return ResourceManager.GetString("strAlterDoc", resourceCulture);
            }
        }

        internal static string strCanceled
        {
            get
            {
                return ResourceManager.GetString("strCanceled", resourceCulture);
            }
        }

        internal static string strClass
        {
            get
            {
                return ResourceManager.GetString("strClass", resourceCulture);
            }
        }

        internal static string strCollapseAll
        {
            get
            {
                return ResourceManager.GetString("strCollapseAll", resourceCulture);
            }
        }

        internal static string strConstructor
        {
            get
            {
                return ResourceManager.GetString("strConstructor", resourceCulture);
            }
        }

        internal static string strDefault
        {
            get
            {
                return ResourceManager.GetString("strDefault", resourceCulture);
            }
        }

        internal static string strDelegate
        {
            get
            {
                return ResourceManager.GetString("strDelegate", resourceCulture);
            }
        }

        internal static string strDesc
        {
            get
            {
                return ResourceManager.GetString("strDesc", resourceCulture);
            }
        }

        internal static string strEnumeration
        {
            get
            {
                return ResourceManager.GetString("strEnumeration", resourceCulture);
            }
        }

        internal static string strError
        {
            get
            {
                return ResourceManager.GetString("strError", resourceCulture);
            }
        }

        internal static string strEvent
        {
            get
            {
                return ResourceManager.GetString("strEvent", resourceCulture);
            }
        }

        internal static string strExpandAll
        {
            get
            {
                return ResourceManager.GetString("strExpandAll", resourceCulture);
            }
        }

        internal static string strField
        {
            get
            {
                return ResourceManager.GetString("strField", resourceCulture);
            }
        }

        internal static string strHTMLOnly
        {
            get
            {
                return ResourceManager.GetString("strHTMLOnly", resourceCulture);
            }
        }

        internal static string strIndex
        {
            get
            {
                return ResourceManager.GetString("strIndex", resourceCulture);
            }
        }

        internal static string String
        {
            get
            {
                return ResourceManager.GetString("String", resourceCulture);
            }
        }

        internal static string String01
        {
            get
            {
                return ResourceManager.GetString("String01", resourceCulture);
            }
        }

        internal static string String02
        {
            get
            {
                return ResourceManager.GetString("String02", resourceCulture);
            }
        }

        internal static string String03
        {
            get
            {
                return ResourceManager.GetString("String03", resourceCulture);
            }
        }

        internal static string String04
        {
            get
            {
                return ResourceManager.GetString("String04", resourceCulture);
            }
        }

        internal static string String05
        {
            get
            {
                return ResourceManager.GetString("String05", resourceCulture);
            }
        }

        internal static string String1
        {
            get
            {
                return ResourceManager.GetString("String1", resourceCulture);
            }
        }

        internal static string String16
        {
            get
            {
                return ResourceManager.GetString("String16", resourceCulture);
            }
        }

        internal static string String17
        {
            get
            {
                return ResourceManager.GetString("String17", resourceCulture);
            }
        }

        internal static string String18
        {
            get
            {
                return ResourceManager.GetString("String18", resourceCulture);
            }
        }

        internal static string String19
        {
            get
            {
                return ResourceManager.GetString("String19", resourceCulture);
            }
        }

        internal static string String2
        {
            get
            {
                return ResourceManager.GetString("String2", resourceCulture);
            }
        }

        internal static string String20
        {
            get
            {
                return ResourceManager.GetString("String20", resourceCulture);
            }
        }

        internal static string String21
        {
            get
            {
                return ResourceManager.GetString("String21", resourceCulture);
            }
        }

        internal static string String22
        {
            get
            {
                return ResourceManager.GetString("String22", resourceCulture);
            }
        }

        internal static string String23
        {
            get
            {
                return ResourceManager.GetString("String23", resourceCulture);
            }
        }

        internal static string String24
        {
            get
            {
                return ResourceManager.GetString("String24", resourceCulture);
            }
        }

        internal static string String25
        {
            get
            {
                return ResourceManager.GetString("String25", resourceCulture);
            }
        }

        internal static string String26
        {
            get
            {
                return ResourceManager.GetString("String26", resourceCulture);
            }
        }

        internal static string String27
        {
            get
            {
                return ResourceManager.GetString("String27", resourceCulture);
            }
        }

        internal static string String28
        {
            get
            {
                return ResourceManager.GetString("String28", resourceCulture);
            }
        }

        internal static string String29
        {
            get
            {
                return ResourceManager.GetString("String29", resourceCulture);
            }
        }

        internal static string String3
        {
            get
            {
                return ResourceManager.GetString("String3", resourceCulture);
            }
        }

        internal static string String30
        {
            get
            {
                return ResourceManager.GetString("String30", resourceCulture);
            }
        }

        internal static string String31
        {
            get
            {
                return ResourceManager.GetString("String31", resourceCulture);
            }
        }

        internal static string String32
        {
            get
            {
                return ResourceManager.GetString("String32", resourceCulture);
            }
        }

        internal static string String33
        {
            get
            {
                return ResourceManager.GetString("String33", resourceCulture);
            }
        }

        internal static string String34
        {
            get
            {
                return ResourceManager.GetString("String34", resourceCulture);
            }
        }

        internal static string String35
        {
            get
            {
                return ResourceManager.GetString("String35", resourceCulture);
            }
        }

        internal static string String36
        {
            get
            {
                return ResourceManager.GetString("String36", resourceCulture);
            }
        }

        internal static string String42
        {
            get
            {
                return ResourceManager.GetString("String42", resourceCulture);
            }
        }

        internal static string String43
        {
            get
            {
                return ResourceManager.GetString("String43", resourceCulture);
            }
        }

        internal static string String44
        {
            get
            {
                return ResourceManager.GetString("String44", resourceCulture);
            }
        }

        internal static string String45
        {
            get
            {
                return ResourceManager.GetString("String45", resourceCulture);
            }
        }

        internal static string String46
        {
            get
            {
                return ResourceManager.GetString("String46", resourceCulture);
            }
        }

        internal static string String47
        {
            get
            {
                return ResourceManager.GetString("String47", resourceCulture);
            }
        }

        internal static string String48
        {
            get
            {
                return ResourceManager.GetString("String48", resourceCulture);
            }
        }

        internal static string String49
        {
            get
            {
                return ResourceManager.GetString("String49", resourceCulture);
            }
        }

        internal static string String50
        {
            get
            {
                return ResourceManager.GetString("String50", resourceCulture);
            }
        }

        internal static string String51
        {
            get
            {
                return ResourceManager.GetString("String51", resourceCulture);
            }
        }

        internal static string String52
        {
            get
            {
                return ResourceManager.GetString("String52", resourceCulture);
            }
        }

        internal static string String53
        {
            get
            {
                return ResourceManager.GetString("String53", resourceCulture);
            }
        }

        internal static string String55
        {
            get
            {
                return ResourceManager.GetString("String55", resourceCulture);
            }
        }

        internal static string String56
        {
            get
            {
                return ResourceManager.GetString("String56", resourceCulture);
            }
        }

        internal static string strInterface
        {
            get
            {
                return ResourceManager.GetString("strInterface", resourceCulture);
            }
        }

        internal static string strMethod
        {
            get
            {
                return ResourceManager.GetString("strMethod", resourceCulture);
            }
        }

        internal static string strNamespace
        {
            get
            {
                return ResourceManager.GetString("strNamespace", resourceCulture);
            }
        }

        internal static string strNoCHM
        {
            get
            {
                return ResourceManager.GetString("strNoCHM", resourceCulture);
            }
        }

        internal static string strPic
        {
            get
            {
                return ResourceManager.GetString("strPic", resourceCulture);
            }
        }

        internal static string strPrivateField
        {
            get
            {
                return ResourceManager.GetString("strPrivateField", resourceCulture);
            }
        }

        internal static string strPrivateMethod
        {
            get
            {
                return ResourceManager.GetString("strPrivateMethod", resourceCulture);
            }
        }

        internal static string strPrivateProperty
        {
            get
            {
                return ResourceManager.GetString("strPrivateProperty", resourceCulture);
            }
        }

        internal static string strProperty
        {
            get
            {
                return ResourceManager.GetString("strProperty", resourceCulture);
            }
        }

        internal static string strProtectedField
        {
            get
            {
                return ResourceManager.GetString("strProtectedField", resourceCulture);
            }
        }

        internal static string strProtectedMethod
        {
            get
            {
                return ResourceManager.GetString("strProtectedMethod", resourceCulture);
            }
        }

        internal static string strProtectedProperty
        {
            get
            {
                return ResourceManager.GetString("strProtectedProperty", resourceCulture);
            }
        }

        internal static string strPublicField
        {
            get
            {
                return ResourceManager.GetString("strPublicField", resourceCulture);
            }
        }

        internal static string strPublicMethod
        {
            get
            {
                return ResourceManager.GetString("strPublicMethod", resourceCulture);
            }
        }

        internal static string strPublicProperty
        {
            get
            {
                return ResourceManager.GetString("strPublicProperty", resourceCulture);
            }
        }

        internal static string strStructure
        {
            get
            {
                return ResourceManager.GetString("strStructure", resourceCulture);
            }
        }

        internal static string strTip
        {
            get
            {
                return ResourceManager.GetString("strTip", resourceCulture);
            }
        }

        internal static string strTip1
        {
            get
            {
                return ResourceManager.GetString("strTip1", resourceCulture);
            }
        }

        internal static string T
        {
            get
            {
                return ResourceManager.GetString("T", resourceCulture);
            }
        }
    }
}
