// Stands in for DevExpress (DevExpress.LookAndFeel, DevExpress.Skins): look-and-feel settings and the
// skin register. Skins here carry a name and a resource prefix (the DevExpress.UserSkins classes'
// SkinInfo properties); their settings are kept, the controls draw with their own appearance.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace DevExpress.LookAndFeel
{
    public enum LookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, Skin }

    public class UserLookAndFeel
    {
        public static UserLookAndFeel Default { get; } = new UserLookAndFeel();
        public string SkinName { get; set; } = "";
        public LookAndFeelStyle Style { get; set; } = LookAndFeelStyle.Flat;
        public bool UseDefaultLookAndFeel { get; set; } = true;
        public bool UseWindowsXPTheme { get; set; }
    }

    public class DefaultLookAndFeel : Component
    {
        public DefaultLookAndFeel() { }
        public DefaultLookAndFeel(IContainer container) { container.Add(this); }
        public UserLookAndFeel LookAndFeel => UserLookAndFeel.Default;
    }
}

namespace DevExpress.Skins
{
    public class SkinManager
    {
        public static SkinManager Default { get; } = new SkinManager();
        readonly Dictionary<string, string> skins = new Dictionary<string, string>();

        // Each public class of the assembly that describes skins gives, through its SkinInfo
        // properties, the skin name and the prefix of its resources.
        public void RegisterAssembly(Assembly assembly)
        {
            foreach (var t in assembly.GetExportedTypes())
                foreach (var p in t.GetProperties())
                {
                    if (!p.Name.StartsWith("SkinInfo") || p.PropertyType != typeof(string[]) || t.GetConstructor(Type.EmptyTypes) == null) continue;
                    var info = (string[])p.GetValue(Activator.CreateInstance(t));
                    if (info != null && info.Length > 1) skins[info[0]] = info[1];
                }
        }
    }
}
