namespace AxNetCam
{
    /// <summary>
    /// Represents the method that will handle the 'LR_EVImageConfigCbk' event of AxCSIPCtrl.
    /// </summary>
    /// <param name="sender">The source of the event.</param>
    /// <param name="e">An _ISIPCtrlEvents_LR_EVImageConfigCbkEvent that contains the event data.</param>
    public delegate void _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler(object sender, _ISIPCtrlEvents_LR_EVImageConfigCbkEvent e);
}
