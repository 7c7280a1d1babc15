namespace BRAVATRA.Factories
{
    /// <summary>
    /// 生成帮助文件的格式
    /// </summary>
    public enum BuildMode
    {
        /// <summary>HTML pages and a CHM document.</summary>
        HTMLAndCHM,
        /// <summary>HTML pages and the project files that packing a CHM needs.</summary>
        HTMLOnly
    }
}
