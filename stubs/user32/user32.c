/* Stand-in for the two user32.dll calls RemoteControl.MoveForm makes to drag its borderless window:
 * ReleaseCapture and SendMessageA (WM_NCLBUTTONDOWN, HTCAPTION). There is no Windows message loop
 * under Mono to hand a caption press to, so both do nothing; the press is simply not turned into a
 * drag. */
void ReleaseCapture(void)
{
}

void SendMessageA(int hwnd, int msg, int wparam, int lparam)
{
    (void)hwnd;
    (void)msg;
    (void)wparam;
    (void)lparam;
}
