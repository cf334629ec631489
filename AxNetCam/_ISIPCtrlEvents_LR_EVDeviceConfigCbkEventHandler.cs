namespace AxNetCam
{
    /// <summary>
    /// Represents the method that will handle the 'LR_EVDeviceConfigCbk' event of AxCSIPCtrl.
    /// </summary>
    /// <param name="sender">The source of the event.</param>
    /// <param name="e">An _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent that contains the event data.</param>
    public delegate void _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler(object sender, _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent e);
}
