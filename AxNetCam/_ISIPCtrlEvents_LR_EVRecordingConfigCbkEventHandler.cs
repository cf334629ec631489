namespace AxNetCam
{
    /// <summary>
    /// Represents the method that will handle the 'LR_EVRecordingConfigCbk' event of AxCSIPCtrl.
    /// </summary>
    /// <param name="sender">The source of the event.</param>
    /// <param name="e">An _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent that contains the event data.</param>
    public delegate void _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler(object sender, _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent e);
}
