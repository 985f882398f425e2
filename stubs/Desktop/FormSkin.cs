// Stand-in for Skinner.FormSkin, a third-party form skin: a plain docked container that raises Load
// once, when it is first created on screen, so that the work the forms run in its Load handler runs.
using System;
using System.Windows.Forms;

namespace Skinner
{
	public class FormSkin : ContainerControl
	{
		private bool loaded;

		public event EventHandler Load;

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			if (loaded) return;
			loaded = true;
			Load?.Invoke(this, EventArgs.Empty);
		}
	}
}
