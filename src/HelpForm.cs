/*
 * Shows a fixed-size help text and keeps Tarot.isHelpFormLoad true from its Load until it closes,
 * so the main window can tell that a help window is already open.
 */
using System;
using System.Windows.Forms;

namespace Tarot
{
    public class HelpForm : Form
    {
        public HelpForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// While this is true, Help_Click opens no second help window.
        /// </summary>
        private void HelpForm_Load(object sender, EventArgs e)
        {
            Tarot.isHelpFormLoad = true;
        }

        /// <summary>
        /// Clearing the flag on close lets a later Help click open a new window, as
        /// HelpOpensOneWindowAtATime expects.
        /// </summary>
        private void HelpForm_FormClosed(object sender, FormClosedEventArgs e)
        {
            Tarot.isHelpFormLoad = false;
        }

        private void InitializeComponent()
        {
            this.helpText = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // helpText
            // 
            this.helpText.Dock = System.Windows.Forms.DockStyle.Fill;
            this.helpText.Padding = new System.Windows.Forms.Padding(12);
            this.helpText.Name = "helpText";
            this.helpText.Text = "点击牌位，选择放在那里的牌。\n“查看”：浏览整副牌。\n“重置”：清空牌阵。\n“检查”：检查牌阵。";
            // 
            // HelpForm
            // 
            this.ClientSize = new System.Drawing.Size(320, 140);
            this.Controls.Add(this.helpText);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "HelpForm";
            this.Text = "帮助";
            this.Load += new System.EventHandler(this.HelpForm_Load);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.HelpForm_FormClosed);
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Label helpText;
    }
}
