/*
 * Drives PIO-DA analog outputs through the PIODA driver. Load opens the driver, counts boards and
 * shows a base address. Choosing a card type sets wTtlChs and refills the channel list that
 * btnActive_Click uses. A click reads the board and value from text boxes, writes voltage or
 * current to the chosen channel, and shows in a tooltip which connector pins to measure.
 */
using System;
using System.Windows.Forms;
using PIODA_Ns;

namespace PIODA_DA
{
    public partial class Form1 : Form
    {
        private UInt16 wInitialCode, wRtn;
        private UInt16 wTotalBoards, wSelectBoard, wTtlChs;                   

        public Form1()
        {
            InitializeComponent();
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            wTotalBoards = 0;
            btnActive.Text = "Output"; 
            // Setting the index raises cbCardType_SelectedIndexChanged, so wTtlChs becomes 16 and
            // cbxChannel is filled before any click.
            cbCardType.SelectedIndex = 2; //To avoid the selectindex = -1 when compiling
            cbVoltCur.SelectedIndex = 0;

            //initial the PIODA DRIVER (PIODA.VXD or PIODA.sys)
            wInitialCode = PIODA.DriverInit();

            // Nonzero means the driver failed to open, so Output stays disabled and no boards are
            // searched.
            if (wInitialCode != 0)  //open driver error
            {
                MessageBox.Show("Driver Open Error !!!");
                btnActive.Enabled = false;
                return;
            }
            else  //open driver ok
            {
                btnActive.Enabled = true;
                //get how many cards in the computer system
                wRtn = PIODA.SearchCard(out wTotalBoards, 0x00800500u);
                if (wRtn != 0)  //Search PCI Card error
                {
                    MessageBox.Show("Search Card Error!! Error Code:" + Convert.ToString(wRtn));
                    btnActive.Enabled = false;
                }
            }

            eTotalBoards.Text = Convert.ToString(wTotalBoards);
            // wTotalBoards - 1 is computed as int, so zero boards gives -1 and Math.Max clamps the
            // maximum to 0; three boards gives 2.
            vsbActive.Minimum = 0; vsbActive.Maximum = Math.Max(wTotalBoards - 1, 0);
            eSelectBoard.Text = Convert.ToString(vsbActive.Value);

            // wSelectBoard is still 0 here, so this shows the first board's base address in
            // hexadecimal.
            tbxBaseAddr.Text = Convert.ToString(PIODA.GetBaseAddress(wSelectBoard), 16);
        }

        private void cbVoltCur_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (cbVoltCur.SelectedIndex == 0) //voltage
                lDesc.Text = "(+/- 10v)";
            else
                lDesc.Text = "(0~20mA)";
        }

        private void btnActive_Click(object sender, EventArgs e)
        {
            UInt16 i;float fEditValue;

            wSelectBoard = Convert.ToUInt16(eSelectBoard.Text);
            fEditValue = Convert.ToSingle(eOut.Text);   //get voltage/current output value
            
            for (i = 0; i < wTtlChs; i++)
            {
                if (cbVoltCur.SelectedIndex == 0) //voltage
                    PIODA.CalVoltage(wSelectBoard, (ushort)cbxChannel.SelectedIndex, fEditValue);
                else // current
                    PIODA.CalCurrent(wSelectBoard, (ushort)cbxChannel.SelectedIndex, fEditValue);
            }

            short wMeasePt;

            // Voltage pins skip one number after every four channels: channel 5 gives 5 + 1 + 5/4
            // = pin 7, grounded on pin 10.
            if (cbVoltCur.SelectedIndex == 0) // How to measure voltage value
            {
                ToolTip1.ToolTipTitle = "How to measure the DA(Voltage) value ?";
                ToolTip1.Show("(+) connect with CN3.pin" + Convert.ToString(cbxChannel.SelectedIndex + 1 + (cbxChannel.SelectedIndex / 4)) +
                    ",GND(-) connect with CN3.pin10", btnActive, 40, 40);
            }
            else  // How to measure current value
            {
                // Current pins are 20 + index + index/4 up to channel 7 (channel 5 gives 26), then
                // 22 + index (channel 9 gives 31).
                if (cbxChannel.SelectedIndex < 8) //34Pin:1
                    wMeasePt = (short)(20 + cbxChannel.SelectedIndex + (cbxChannel.SelectedIndex / 4));
                else
                    wMeasePt = (short)(22 + cbxChannel.SelectedIndex);

                ToolTip1.ToolTipTitle = "How to measure the DA(Current) value ?";
                ToolTip1.Show("(+) connect with CN3.pin" + Convert.ToString(wMeasePt) +
                    ",GND(-) connect with CN3.pin29", btnActive, 40, 40);
            }
        }

        private void btnExit_Click(object sender, EventArgs e)
        {
            PIODA.DriverClose();
            Environment.Exit(0);
        }

        private void cbCardType_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Card types 0, 1 and 2 give 4, 8 and 16 channels; any other index leaves wTtlChs
            // unchanged.
            if (cbCardType.SelectedIndex == 0)
                wTtlChs = 4;
            if (cbCardType.SelectedIndex == 1)
                wTtlChs = 8;
            if (cbCardType.SelectedIndex == 2)
                wTtlChs = 16;

            cbxChannel.Items.Clear();
            for (short i = 0; i < wTtlChs; i++)
                cbxChannel.Items.Add("Channel " + Convert.ToString(i));
            // Selecting channel 0 keeps SelectedIndex off -1 before the click handler casts it.
            cbxChannel.SelectedIndex = 0;
        }

    }
}
