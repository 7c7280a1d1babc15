/*
 * Asks the user whether to build HTML pages plus a CHM document or only the HTML pages and CHM
 * project files. Clicking the OK button stores the checked radio button's choice in Mode and
 * closes the form.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace BRAVATRA.Factories
{
    /// <summary>
    /// 对话框,询问生成帮助文件的格式
    /// </summary>
    internal class GetBuildModeDialog : Form
    {
        /// <summary>
        /// Keeps the enum's default value unless the OK button is clicked, for example when the
        /// window is closed from its title bar.
        /// </summary>
        BuildMode _mode;//构建的类型
        private IContainer components;
        private RadioButton rbHTMLAndCHM;
        private RadioButton rbHTMOnly;
        private Button button1;

        public BuildMode Mode
        {
            get { return _mode; }
        }
        public GetBuildModeDialog()
        {
            InitializeComponent();//初始化界面组件,这是界面系统使用的函数
        }

        /// <summary>
        /// Both radio buttons share the form as their container, so only one can be checked.
        /// </summary>
        private void button1_Click(object sender, EventArgs e)
        {
            if (rbHTMLAndCHM.Checked) //Checked选中
                _mode = BuildMode.HTMLAndCHM;
            if (rbHTMOnly.Checked)
                _mode = BuildMode.HTMLOnly;
            Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            rbHTMLAndCHM = new RadioButton();
            rbHTMOnly = new RadioButton();
            button1 = new Button();
            SuspendLayout();
            // rbHTMLAndCHM
            rbHTMLAndCHM.AutoSize = true;
            rbHTMLAndCHM.Checked = true;
            rbHTMLAndCHM.Location = new Point(13, 13);
            rbHTMLAndCHM.Name = "rbHTMLAndCHM";
            rbHTMLAndCHM.Size = new Size(149, 16);
            rbHTMLAndCHM.TabIndex = 0;
            rbHTMLAndCHM.TabStop = true;
            rbHTMLAndCHM.Text = "生成HTML页面和CHM文档";
            rbHTMLAndCHM.UseVisualStyleBackColor = true;
            // rbHTMOnly
            rbHTMOnly.AutoSize = true;
            rbHTMOnly.Location = new Point(13, 36);
            rbHTMOnly.Name = "rbHTMOnly";
            rbHTMOnly.Size = new Size(245, 16);
            rbHTMOnly.TabIndex = 1;
            rbHTMOnly.TabStop = true;
            rbHTMOnly.Text = "仅生成HTML页面和打包CHM所需的工程文件";
            rbHTMOnly.UseVisualStyleBackColor = true;
            // button1
            button1.Location = new Point(180, 58);
            button1.Name = "button1";
            button1.Size = new Size(74, 23);
            button1.TabIndex = 2;
            button1.Text = "确定";
            button1.UseVisualStyleBackColor = true;
            button1.Click += new EventHandler(button1_Click);
            // GetBuildModeDialog
            AutoScaleDimensions = new SizeF(6F, 12F);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(266, 90);
            Controls.Add(button1);
            Controls.Add(rbHTMOnly);
            Controls.Add(rbHTMLAndCHM);
            FormBorderStyle = FormBorderStyle.FixedToolWindow;
            Name = "GetBuildModeDialog";
            StartPosition = FormStartPosition.CenterParent;
            Text = "选择";
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
