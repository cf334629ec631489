namespace AxNetCam
{
    /// <summary>
    /// Represents the method that will handle the 'LR_EVSmtpConfigCbk' event of AxCSIPCtrl.
    /// </summary>
    /// <param name="sender">The source of the event.</param>
    /// <param name="e">An _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent that contains the event data.</param>
    public delegate void _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler(object sender, _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent e);
}
