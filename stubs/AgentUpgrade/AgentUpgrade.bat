#!/bin/sh
# Stand-in for AgentUpgrade.bat, the script that the agent's AgentUpdater (006) starts from the agent's folder to
# install a newer agent release (the file GetUpdates put there) and restart the service. No Windows service can be
# replaced here: it records each run as a line in AgentUpgrade.log beside it, installs nothing and fails, so the
# agent keeps its version and the updater counts the try.
cd "$(dirname "$0")" || exit 1
echo "$(date '+%Y-%m-%d %H:%M:%S') AgentUpgrade: no installer here, agent left as it is" >> AgentUpgrade.log
exit 1
