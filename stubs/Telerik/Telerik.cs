// Stand-in for Telerik UI for WinForms, which no registry serves: RadButton and RadCheckBox as
// plain WinForms controls with the members the program's designers set, and the Telerik
// namespaces the program's files import.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public class RadButton : Button, ISupportInitialize
    {
        public string ThemeName { get; set; }

        public ContentAlignment ImageAlignment
        {
            get { return ImageAlign; }
            set { ImageAlign = value; }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class RadCheckBox : CheckBox, ISupportInitialize
    {
        // Sizes itself to its text, as the control it stands in for does.
        public RadCheckBox() { AutoSize = true; }

        public string ThemeName { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

// The other namespaces the program imports; nothing in them is used.
namespace Telerik.WinControls { public static class Placeholder { } }
namespace Telerik.WinControls.Data { public static class Placeholder { } }
namespace Telerik.WinControls.Enumerations { public static class Placeholder { } }
namespace Telerik.WinControls.Layouts { public static class Placeholder { } }
namespace Telerik.WinControls.Primitives { public static class Placeholder { } }
namespace Telerik.WinControls.Styles { public static class Placeholder { } }
