namespace DevExpress.UserSkins {
    /// <summary>
    /// Five properties each return a two-string pair: a name as written and the same name in lower
    /// case with a trailing period.
    /// </summary>
    public class TeltaVia {
        public TeltaVia ( ) { }
        /// <summary>
        /// Every get builds a new array, so changing the returned elements never affects later
        /// reads.
        /// </summary>
        public string[] SkinInfo1 { get { return new string[2] { "VS2010 ObneDor", "vs2010 obnedor." }; } }
        public string[] SkinInfo2 { get { return new string[2] { "Office 2013 ObneDor", "office 2013 obnedor." }; } }
        public string[] SkinInfo3 { get { return new string[2] { "Office 2013 Dark Gray ObneDor", "office 2013 dark gray obnedor." }; } }
        public string[] SkinInfo4 { get { return new string[2] { "Office 2013 Light Gray ObneDor", "office 2013 light gray obnedor." }; } }
        public string[] SkinInfo5 { get { return new string[2] { "Visual Studio 2013 Blue ObneDor", "visual studio 2013 blue obnedor." }; } }
    }
}
