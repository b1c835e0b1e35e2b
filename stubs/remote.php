<?php
// Stand-in for the remote-control script (not the real one), served by php -S: a remote's request
// with pc, command, script and password is queued for that pc; the program's next poll from that
// pc (pc alone) gets the oldest queued line "command;script;password" once, or an empty reply.
$pc = isset($_REQUEST['pc']) ? $_REQUEST['pc'] : '';
$queue = sys_get_temp_dir() . '/remote-' . md5($pc) . '.txt';
$fp = fopen($queue, 'c+');
flock($fp, LOCK_EX);
$lines = array_values(array_filter(explode("\n", stream_get_contents($fp)), 'strlen'));
if (isset($_REQUEST['command'])) {
    $lines[] = $_REQUEST['command'] . ';' . (isset($_REQUEST['script']) ? $_REQUEST['script'] : '') . ';' . (isset($_REQUEST['password']) ? $_REQUEST['password'] : '');
    $reply = 'queued';
} else {
    $reply = count($lines) ? array_shift($lines) : '';
}
ftruncate($fp, 0);
rewind($fp);
fwrite($fp, implode("\n", $lines));
flock($fp, LOCK_UN);
fclose($fp);
echo $reply;
