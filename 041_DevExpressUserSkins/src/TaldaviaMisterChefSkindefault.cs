namespace DevExpress.UserSkins {
    using System.Windows.Forms;
    using DevExpress.Skins;
    using DevExpress.LookAndFeel;
    using DevExpress.UserSkins;

    public class TaldaviaMisterChefSkindefault {
        public TaldaviaMisterChefSkindefault() {
        }
        public string[] SkinInfo1 {
            get {
                // Element 0 is the theme name, element 1 its resource prefix.
                return new string[]{"TaldaviaMisterChefSkindefault", "taldaviamisterchefskindefault."};
            }
        }
    }
}
