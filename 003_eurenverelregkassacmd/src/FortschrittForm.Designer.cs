namespace eu.renverel.regkassacmd
{
    partial class FortschrittForm
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FortschrittForm));
            this.TickTack = new System.Windows.Forms.Timer(this.components);
            this.StatusInfo = new System.Windows.Forms.Label();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.CardReaderInfo = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.SmartCardInfo = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.SignaturInfo = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // TickTack
            // 
            this.TickTack.Interval = 250;
            this.TickTack.Tick += new System.EventHandler(this.TickTack_Tick);
            // 
            // StatusInfo
            // 
            this.StatusInfo.Location = new System.Drawing.Point(127, 9);
            this.StatusInfo.Name = "StatusInfo";
            this.StatusInfo.Size = new System.Drawing.Size(488, 45);
            this.StatusInfo.TabIndex = 0;
            this.StatusInfo.Text = "Status der Signatur";
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(12, 9);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(109, 28);
            this.label1.TabIndex = 1;
            this.label1.Text = "Status:";
            // 
            // label2
            // 
            this.label2.Location = new System.Drawing.Point(12, 54);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(109, 28);
            this.label2.TabIndex = 2;
            this.label2.Text = "Kartenleser:";
            // 
            // CardReaderInfo
            // 
            this.CardReaderInfo.Location = new System.Drawing.Point(127, 54);
            this.CardReaderInfo.Name = "CardReaderInfo";
            this.CardReaderInfo.Size = new System.Drawing.Size(488, 28);
            this.CardReaderInfo.TabIndex = 3;
            this.CardReaderInfo.Text = "Status der Signatur";
            // 
            // label3
            // 
            this.label3.Location = new System.Drawing.Point(12, 82);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(109, 28);
            this.label3.TabIndex = 4;
            this.label3.Text = "Smartcard:";
            // 
            // SmartCardInfo
            // 
            this.SmartCardInfo.Location = new System.Drawing.Point(127, 82);
            this.SmartCardInfo.Name = "SmartCardInfo";
            this.SmartCardInfo.Size = new System.Drawing.Size(488, 28);
            this.SmartCardInfo.TabIndex = 5;
            this.SmartCardInfo.Text = "Status der Signatur";
            // 
            // label4
            // 
            this.label4.Location = new System.Drawing.Point(12, 110);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(109, 28);
            this.label4.TabIndex = 6;
            this.label4.Text = "Signatur:";
            // 
            // SignaturInfo
            // 
            this.SignaturInfo.Location = new System.Drawing.Point(127, 110);
            this.SignaturInfo.Name = "SignaturInfo";
            this.SignaturInfo.Size = new System.Drawing.Size(488, 28);
            this.SignaturInfo.TabIndex = 7;
            this.SignaturInfo.Text = "Status der Signatur";
            // 
            // FortschrittForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(627, 148);
            this.Controls.Add(this.SignaturInfo);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.SmartCardInfo);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.CardReaderInfo);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.StatusInfo);
            this.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "FortschrittForm";
            this.Text = "Kassensignatur erzeugen";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.FortschrittForm_FormClosing);
            this.Load += new System.EventHandler(this.FortschrittForm_Load);
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Timer TickTack;
        private System.Windows.Forms.Label StatusInfo;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label CardReaderInfo;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label SmartCardInfo;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label SignaturInfo;
    }
}
