namespace ServiceConfiguration
{
    partial class MainForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
            this.lblConfirmPasswordAC = new System.Windows.Forms.Label();
            this.txtPasswordAC = new System.Windows.Forms.TextBox();
            this.gpbLogon = new System.Windows.Forms.GroupBox();
            this.lblAccountKBLearningServiceName = new System.Windows.Forms.Label();
            this.lblAccountKBLearningService = new System.Windows.Forms.Label();
            this.lblAccountSchedulerServiceName = new System.Windows.Forms.Label();
            this.lblAccountSchedulerService = new System.Windows.Forms.Label();
            this.btnServices = new System.Windows.Forms.Button();
            this.stbStatus = new System.Windows.Forms.StatusBar();
            this.txtUsernameAC = new System.Windows.Forms.TextBox();
            this.btnApply = new System.Windows.Forms.Button();
            this.btnRestart = new System.Windows.Forms.Button();
            this.btnCancel = new System.Windows.Forms.Button();
            this.lblPasswordAC = new System.Windows.Forms.Label();
            this.gpbLogonAC = new System.Windows.Forms.GroupBox();
            this.txtConfirmPasswordAC = new System.Windows.Forms.TextBox();
            this.lblUsernameAC = new System.Windows.Forms.Label();
            this.btnHelp = new System.Windows.Forms.Button();
            this.btnOK = new System.Windows.Forms.Button();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this._propertyGrid = new Galtarix.Transformation.Shared.WindowsForms.PropertyGridEx();
            this.gpbLogon.SuspendLayout();
            this.gpbLogonAC.SuspendLayout();
            this.groupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblConfirmPasswordAC
            // 
            resources.ApplyResources(this.lblConfirmPasswordAC, "lblConfirmPasswordAC");
            this.lblConfirmPasswordAC.Name = "lblConfirmPasswordAC";
            // 
            // txtPasswordAC
            // 
            resources.ApplyResources(this.txtPasswordAC, "txtPasswordAC");
            this.txtPasswordAC.Name = "txtPasswordAC";
            this.txtPasswordAC.TextChanged += new System.EventHandler(this.OnPasswordAcTextChanged);
            // 
            // gpbLogon
            // 
            this.gpbLogon.Controls.Add(this.lblAccountKBLearningServiceName);
            this.gpbLogon.Controls.Add(this.lblAccountKBLearningService);
            this.gpbLogon.Controls.Add(this.lblAccountSchedulerServiceName);
            this.gpbLogon.Controls.Add(this.lblAccountSchedulerService);
            this.gpbLogon.Controls.Add(this.btnServices);
            resources.ApplyResources(this.gpbLogon, "gpbLogon");
            this.gpbLogon.Name = "gpbLogon";
            this.gpbLogon.TabStop = false;
            // 
            // lblAccountKBLearningServiceName
            // 
            resources.ApplyResources(this.lblAccountKBLearningServiceName, "lblAccountKBLearningServiceName");
            this.lblAccountKBLearningServiceName.Name = "lblAccountKBLearningServiceName";
            // 
            // lblAccountKBLearningService
            // 
            resources.ApplyResources(this.lblAccountKBLearningService, "lblAccountKBLearningService");
            this.lblAccountKBLearningService.Name = "lblAccountKBLearningService";
            // 
            // lblAccountSchedulerServiceName
            // 
            resources.ApplyResources(this.lblAccountSchedulerServiceName, "lblAccountSchedulerServiceName");
            this.lblAccountSchedulerServiceName.Name = "lblAccountSchedulerServiceName";
            // 
            // lblAccountSchedulerService
            // 
            resources.ApplyResources(this.lblAccountSchedulerService, "lblAccountSchedulerService");
            this.lblAccountSchedulerService.Name = "lblAccountSchedulerService";
            // 
            // btnServices
            // 
            resources.ApplyResources(this.btnServices, "btnServices");
            this.btnServices.Name = "btnServices";
            this.btnServices.Click += new System.EventHandler(this.OnServicesButtonClick);
            // 
            // stbStatus
            // 
            resources.ApplyResources(this.stbStatus, "stbStatus");
            this.stbStatus.Name = "stbStatus";
            // 
            // txtUsernameAC
            // 
            resources.ApplyResources(this.txtUsernameAC, "txtUsernameAC");
            this.txtUsernameAC.Name = "txtUsernameAC";
            this.txtUsernameAC.TextChanged += new System.EventHandler(this.OnUsernameAcTextChanged);
            // 
            // btnApply
            // 
            resources.ApplyResources(this.btnApply, "btnApply");
            this.btnApply.Name = "btnApply";
            this.btnApply.Click += new System.EventHandler(this.OnApplyButtonClick);
            // 
            // btnRestart
            // 
            resources.ApplyResources(this.btnRestart, "btnRestart");
            this.btnRestart.Name = "btnRestart";
            this.btnRestart.Click += new System.EventHandler(this.OnRestartButtonClick);
            // 
            // btnCancel
            // 
            resources.ApplyResources(this.btnCancel, "btnCancel");
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Click += new System.EventHandler(this.OnCancelButtonClick);
            // 
            // lblPasswordAC
            // 
            resources.ApplyResources(this.lblPasswordAC, "lblPasswordAC");
            this.lblPasswordAC.Name = "lblPasswordAC";
            // 
            // gpbLogonAC
            // 
            resources.ApplyResources(this.gpbLogonAC, "gpbLogonAC");
            this.gpbLogonAC.Controls.Add(this.txtConfirmPasswordAC);
            this.gpbLogonAC.Controls.Add(this.lblConfirmPasswordAC);
            this.gpbLogonAC.Controls.Add(this.txtPasswordAC);
            this.gpbLogonAC.Controls.Add(this.txtUsernameAC);
            this.gpbLogonAC.Controls.Add(this.lblPasswordAC);
            this.gpbLogonAC.Controls.Add(this.lblUsernameAC);
            this.gpbLogonAC.Name = "gpbLogonAC";
            this.gpbLogonAC.TabStop = false;
            // 
            // txtConfirmPasswordAC
            // 
            resources.ApplyResources(this.txtConfirmPasswordAC, "txtConfirmPasswordAC");
            this.txtConfirmPasswordAC.Name = "txtConfirmPasswordAC";
            // 
            // lblUsernameAC
            // 
            resources.ApplyResources(this.lblUsernameAC, "lblUsernameAC");
            this.lblUsernameAC.Name = "lblUsernameAC";
            // 
            // btnHelp
            // 
            resources.ApplyResources(this.btnHelp, "btnHelp");
            this.btnHelp.Image = global::ServiceConfiguration.Properties.Resources.Help_16_256;
            this.btnHelp.Name = "btnHelp";
            this.btnHelp.Click += new System.EventHandler(this.OnHelpButtonClick);
            // 
            // btnOK
            // 
            resources.ApplyResources(this.btnOK, "btnOK");
            this.btnOK.Name = "btnOK";
            this.btnOK.Click += new System.EventHandler(this.OnOkButtonClick);
            // 
            // groupBox1
            // 
            resources.ApplyResources(this.groupBox1, "groupBox1");
            this.groupBox1.Controls.Add(this._propertyGrid);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.TabStop = false;
            // 
            // _propertyGrid
            // 
            resources.ApplyResources(this._propertyGrid, "_propertyGrid");
            this._propertyGrid.CommandsActiveLinkColor = System.Drawing.SystemColors.ActiveCaption;
            this._propertyGrid.CommandsDisabledLinkColor = System.Drawing.SystemColors.ControlDark;
            this._propertyGrid.CommandsLinkColor = System.Drawing.SystemColors.ActiveCaption;
            this._propertyGrid.LineColor = System.Drawing.SystemColors.Control;
            this._propertyGrid.Name = "_propertyGrid";
            this._propertyGrid.ToolbarVisible = false;
            // 
            // MainForm
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit;
            this.CancelButton = this.btnCancel;
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.gpbLogon);
            this.Controls.Add(this.stbStatus);
            this.Controls.Add(this.btnApply);
            this.Controls.Add(this.btnRestart);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.gpbLogonAC);
            this.Controls.Add(this.btnHelp);
            this.Controls.Add(this.btnOK);
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "MainForm";
            this.Activated += new System.EventHandler(this.OnActivated);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.OnFormClosing);
            this.Load += new System.EventHandler(this.OnLoad);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.OnKeyDown);
            this.gpbLogon.ResumeLayout(false);
            this.gpbLogonAC.ResumeLayout(false);
            this.gpbLogonAC.PerformLayout();
            this.groupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion

        internal System.Windows.Forms.Label lblConfirmPasswordAC;
        internal System.Windows.Forms.TextBox txtPasswordAC;
        internal System.Windows.Forms.GroupBox gpbLogon;
        internal System.Windows.Forms.Label lblAccountKBLearningServiceName;
        internal System.Windows.Forms.Label lblAccountKBLearningService;
        internal System.Windows.Forms.Label lblAccountSchedulerServiceName;
        internal System.Windows.Forms.Label lblAccountSchedulerService;
        internal System.Windows.Forms.Button btnServices;
        internal System.Windows.Forms.StatusBar stbStatus;
        internal System.Windows.Forms.TextBox txtUsernameAC;
        internal System.Windows.Forms.Button btnApply;
        internal System.Windows.Forms.Button btnRestart;
        internal System.Windows.Forms.Button btnCancel;
        internal System.Windows.Forms.Label lblPasswordAC;
        internal System.Windows.Forms.GroupBox gpbLogonAC;
        internal System.Windows.Forms.TextBox txtConfirmPasswordAC;
        internal System.Windows.Forms.Label lblUsernameAC;
        internal System.Windows.Forms.Button btnHelp;
        internal System.Windows.Forms.Button btnOK;
        private System.Windows.Forms.GroupBox groupBox1;
        private Galtarix.Transformation.Shared.WindowsForms.PropertyGridEx _propertyGrid;
    }
}
