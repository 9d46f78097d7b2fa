// Stand-in for Microsoft.Web.WebView2.WinForms.WebView2, a browser engine control (the served
// package needs Windows' WebView2 runtime). It renders nothing: NavigateToString keeps the HTML it
// was given as the control's Text and shows it as source in a read-only text box that fills it.
using System.ComponentModel;
using System.Drawing;
using System.Threading.Tasks;
using System.Windows.Forms;

namespace Microsoft.Web.WebView2.WinForms
{
    public class WebView2 : Control, ISupportInitialize
    {
        private readonly TextBox _view = new TextBox { Dock = DockStyle.Fill, Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both };

        public WebView2()
        {
            Controls.Add(_view);
        }

        public bool AllowExternalDrop { get; set; }
        public object CreationProperties { get; set; }
        public Color DefaultBackgroundColor { get; set; }
        public double ZoomFactor { get; set; } = 1.0;

        /// <summary>There is no browser core to create; the returned task is already complete.</summary>
        public Task EnsureCoreWebView2Async(object environment = null, object controllerOptions = null) => Task.CompletedTask;

        public void NavigateToString(string htmlContent)
        {
            Text = htmlContent;
            _view.Text = htmlContent;
        }

        /// <summary>
        /// The box sets its own height when its handle is made, after the control was docked or
        /// sized; a layout pass then makes it fill the control again.
        /// </summary>
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            PerformLayout();
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
