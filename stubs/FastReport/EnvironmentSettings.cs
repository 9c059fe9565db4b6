// Part of the FastReport stand-in written for MelneNix: the designer component that form designers
// create (frmPromozioni.Designer.vb) and the settings objects they assign to it. It holds the
// values; nothing in MelneNix reads them back.
using System.ComponentModel;
using System.Drawing;
using FastReport.Data;

namespace FastReport
{
    /// <summary>
    /// Only Vb is defined in this stub, so ReportSettings.DefaultLanguage starts as Vb;
    /// FastReport's own Language enum also has CSharp.
    /// </summary>
    public enum Language { Vb }

    public class EnvironmentSettings : Component
    {
        public Design.DesignerSettings DesignerSettings { get; set; } = new Design.DesignerSettings();
        public Export.Email.EmailSettings EmailSettings { get; set; } = new Export.Email.EmailSettings();
        public PreviewSettings PreviewSettings { get; set; } = new PreviewSettings();
        public ReportSettings ReportSettings { get; set; } = new ReportSettings();
        public Utils.UIStyle UIStyle { get; set; }
    }

    public class PreviewSettings
    {
        public Icon Icon { get; set; }
        public string SaveInitialDirectory { get; set; }
        public string Text { get; set; }
    }

    public class ReportSettings
    {
        public Language DefaultLanguage { get; set; }
        public string ImageLocationRoot { get; set; }
    }
}

namespace FastReport.Design
{
    public class DesignerRestrictions { }

    public class DesignerSettings
    {
        public DataConnectionBase ApplicationConnection { get; set; }
        public Font DefaultFont { get; set; }
        public Icon Icon { get; set; }
        public DesignerRestrictions Restrictions { get; set; } = new DesignerRestrictions();
        public string Text { get; set; }
    }
}

namespace FastReport.Export.Email
{
    public class EmailSettings
    {
        public string Address { get; set; }
        public string Host { get; set; }
        public string MessageTemplate { get; set; }
        public string Name { get; set; }
        public string Password { get; set; }
        public string UserName { get; set; }
    }
}
